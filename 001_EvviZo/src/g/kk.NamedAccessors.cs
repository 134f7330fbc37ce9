namespace g
{
    internal sealed partial class kk
    {
        private static readonly object trw = new byte[751620];

        private static readonly object trx = System.Text.Encoding.Unicode;

        internal static string Apostrophe()
        {
            return "'";
        }

        internal static string CSR
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 564356, 32); }
        }

        internal static string ComPortMissingCaption()
        {
            return "確認";
        }

        internal static string ComPortMissingMessage()
        {
            return "リーダライタのCOMポートが設定されていません。";
        }

        internal static string ComPortPrefix()
        {
            return "COM";
        }

        internal static string Count_Cust_Start
        {
            get { return "SELECT COUNT(*) FROM "; }
        }

        internal static string Count_Cust_Where
        {
            get { return " WHERE 1 = 1"; }
        }

        internal static string Cust_State_Sql_Param
        {
            get { return " AND DEL_FLG = 0"; }
        }

        internal static string D_Param
        {
            get { return "D"; }
        }

        internal static string Date_Err
        {
            get { return "年は1950年から2050年までの範囲で入力してください。"; }
        }

        internal static string Date_Err_End
        {
            get { return "」の形式で入力してください。"; }
        }

        internal static string Date_Err_Fm
        {
            get { return "yyyy/MM"; }
        }

        internal static string Date_Err_Fm_Cal
        {
            get { return "yyyy/M"; }
        }

        internal static string Date_Err_Middle
        {
            get { return "」または「"; }
        }

        internal static string Date_Err_Tilte
        {
            get { return "日付の形式が正しくありません。「"; }
        }

        internal static object DbBoolColumn()
        {
            return "IS_ENABLED";
        }

        internal static object DbFlagColumn()
        {
            return "USE_FLG";
        }

        internal static string DbStringColumn()
        {
            return "COM_PORT";
        }

        internal static object DbTextColumn()
        {
            return "SETTING_TEXT";
        }

        internal static object DbTextColumnB()
        {
            return "SETTING_TEXT2";
        }

        internal static object DeadLostColumn()
        {
            return "dead";
        }

        internal static string DeadLostDefault()
        {
            return "死亡";
        }

        internal static string Decimal_Format
        {
            get { return "#,##0"; }
        }

        internal static object DefaultCoordFolder()
        {
            return "VFILE\\";
        }

        internal static string Error_Title
        {
            get { return "エラーが発生しました。\r\n"; }
        }

        internal static string Export_Font
        {
            get { return "ＭＳ ゴシック"; }
        }

        internal static object FirstFlagFilter()
        {
            return "SETTING_NO = 1";
        }

        internal static string FlagKeyName()
        {
            return "USE";
        }

        internal static object FlagValueColumn()
        {
            return "SETTING_FLG";
        }

        internal static object IntSettingOneColumn()
        {
            return "SETTING_INT1";
        }

        internal static object IntSettingThreeColumn()
        {
            return "SETTING_INT3";
        }

        internal static object IntSettingTwoColumn()
        {
            return "SETTING_INT2";
        }

        internal static string KeyValueSeparator()
        {
            return "=";
        }

        internal static string Kind_Code_Column
        {
            get { return "KIND_CODE"; }
        }

        internal static string Kind_Lower_Limit
        {
            get { return "その他"; }
        }

        internal static string Kind_Name_Column
        {
            get { return "KIND_NAME"; }
        }

        internal static string Kind_Sort
        {
            get { return "KIND_CODE"; }
        }

        internal static string LineBreak()
        {
            return "\r\n";
        }

        internal static string OutputModeA()
        {
            return "1";
        }

        internal static string OutputModeB()
        {
            return "2";
        }

        internal static string OutputModeC()
        {
            return "3";
        }

        internal static object OutputModeColumn()
        {
            return "OUTPUT_MODE";
        }

        internal static string OutputModeD()
        {
            return "4";
        }

        internal static string PathKeyName()
        {
            return "PATH";
        }

        internal static string PathSeparator()
        {
            return "\\";
        }

        internal static object PendingUpdateColumn()
        {
            return "UPDATE_MODE";
        }

        internal static string Question
        {
            get { return "確認"; }
        }

        internal static string RegistryKeyPath()
        {
            return "DEVICE";
        }

        internal static string RegistryValueName()
        {
            return "USE_DEVICE";
        }

        internal static object SecondFlagFilter()
        {
            return "SETTING_NO = 2";
        }

        internal static string SectionStart()
        {
            return "[";
        }

        internal static object SelectAllFromPrefix()
        {
            return "SELECT * FROM ";
        }

        internal static object SelectSettingTextPrefix()
        {
            return "EXEC SP_MST_SYSTEM_SELECT '";
        }

        internal static string SettingBlockAHeader()
        {
            return "[REGIUS]";
        }

        internal static string SettingBlockBHeader()
        {
            return "[VITACR]";
        }

        internal static string SettingBlockCHeader()
        {
            return "[CARESTREAM]";
        }

        internal static string SettingLinesHeader()
        {
            return "[VFILE]";
        }

        internal static string Sql_CalE_EndString
        {
            get { return "/"; }
        }

        internal static string Sql_CalE_EndString01
        {
            get { return "/01"; }
        }

        internal static string Sql_Date_DateDBFormat
        {
            get { return "yyyy/MM/dd"; }
        }

        internal static string Sql_Date_DateDBFormatForCal
        {
            get { return "yyyy/M/d"; }
        }

        internal static string Sql_Exist_Row_End
        {
            get { return ";"; }
        }

        internal static string Sql_Exist_Token
        {
            get { return "-"; }
        }

        internal static string Sql_Select_Kind_Param
        {
            get { return " FROM "; }
        }

        internal static string Sql_Select_Kind_Param02
        {
            get { return " P"; }
        }

        internal static string Sql_Select_Kind_Param03
        {
            get { return " LEFT JOIN (SELECT "; }
        }

        internal static string Sql_Select_Kind_Param04
        {
            get { return ", KIND_NAME FROM "; }
        }

        internal static string Sql_Select_Kind_Param05
        {
            get { return ") K"; }
        }

        internal static string Sql_Select_Kind_Param06
        {
            get { return " ON P.KIND = K.KIND_CODE"; }
        }

        internal static string Sql_Select_Max_Csno
        {
            get { return "SELECT MAX(CSNO) FROM "; }
        }

        internal static string Sql_Select_Row_Start
        {
            get { return "SELECT DISTINCT P.KIND AS KIND_CODE, K.KIND_NAME AS KIND_NAME"; }
        }

        internal static string Sql_Update_Row_End
        {
            get { return "';"; }
        }

        internal static string Sql_Update_Row_Middle
        {
            get { return " SET CSNO = '"; }
        }

        internal static string Sql_Update_Row_Start
        {
            get { return "UPDATE "; }
        }

        internal static string Sql_Year_EndString
        {
            get { return "/01/01"; }
        }

        internal static string TrueValueA()
        {
            return "1";
        }

        internal static string TrueValueB()
        {
            return "TRUE";
        }

        internal static string TrueValueC()
        {
            return "True";
        }

        internal static string TrueValueD()
        {
            return "true";
        }

        internal static object UpdateModeSuffix()
        {
            return " SET UPDATE_MODE = 2";
        }

        internal static object UpdatePrefix()
        {
            return "UPDATE ";
        }

        internal static object aaaa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 566916, 32);
        }

        internal static object aaab()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 566948, 32);
        }

        internal static object aaac()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 566980, 32);
        }

        internal static object aaad()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567012, 32);
        }

        internal static object aaae()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567044, 32);
        }

        internal static object aaaf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567076, 32);
        }

        internal static object aaag()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567108, 32);
        }

        internal static object aaah()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567140, 32);
        }

        internal static object aaai()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567172, 32);
        }

        internal static object aaaj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567204, 32);
        }

        internal static object aaak()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567236, 32);
        }

        internal static object aaal()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567268, 32);
        }

        internal static object aaam()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567300, 32);
        }

        internal static object aaan()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567332, 32);
        }

        internal static object aaao()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567364, 32);
        }

        internal static object aaap()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567396, 32);
        }

        internal static object aaaq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567428, 32);
        }

        internal static object aaar()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567460, 32);
        }

        internal static object aaas()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567492, 32);
        }

        internal static object aaat()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567524, 32);
        }

        internal static object aaau()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567556, 32);
        }

        internal static object aaav()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567588, 32);
        }

        internal static object aaaw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567620, 32);
        }

        internal static object aaax()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567652, 32);
        }

        internal static object aaay()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567684, 32);
        }

        internal static object aaaz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567716, 32);
        }

        internal static object aaba()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567748, 32);
        }

        internal static object aabb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567780, 32);
        }

        internal static object aabc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567812, 32);
        }

        internal static object aabd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567844, 32);
        }

        internal static object aabe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567876, 32);
        }

        internal static object aabf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567908, 32);
        }

        internal static object aabg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567940, 32);
        }

        internal static object aabh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 567972, 32);
        }

        internal static object aabi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568004, 32);
        }

        internal static object aabj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568036, 32);
        }

        internal static object aabk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568068, 32);
        }

        internal static object aabl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568100, 32);
        }

        internal static object aabm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568132, 32);
        }

        internal static object aabn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568164, 32);
        }

        internal static object aabo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568196, 32);
        }

        internal static object aabp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568228, 32);
        }

        internal static object aabq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568260, 32);
        }

        internal static object aabr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568292, 32);
        }

        internal static object aabs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568324, 32);
        }

        internal static object aabw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568356, 32);
        }

        internal static string aaca()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568388, 32);
        }

        internal static object aacb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568420, 32);
        }

        internal static object aacc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568452, 32);
        }

        internal static object aacd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568484, 32);
        }

        internal static object aacf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568516, 32);
        }

        internal static object aacl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568548, 32);
        }

        internal static object aacm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568580, 32);
        }

        internal static object aacn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568612, 32);
        }

        internal static object aaco()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568644, 32);
        }

        internal static object aacp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568676, 32);
        }

        internal static object aadb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568708, 32);
        }

        internal static string aadg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568740, 32);
        }

        internal static object aadh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568772, 32);
        }

        internal static object aadi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568804, 32);
        }

        internal static object aadl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568836, 32);
        }

        internal static object aadm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568868, 32);
        }

        internal static object aadw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568900, 32);
        }

        internal static object aadx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568932, 32);
        }

        internal static object aaev()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568964, 32);
        }

        internal static object aafh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 568996, 32);
        }

        internal static object aaga()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569028, 32);
        }

        internal static object aagf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569060, 32);
        }

        internal static object aagl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569092, 32);
        }

        internal static object aagn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569124, 32);
        }

        internal static string aago()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569156, 32);
        }

        internal static object aagp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569188, 32);
        }

        internal static object aagq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569220, 32);
        }

        internal static object aagr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569252, 32);
        }

        internal static object aagu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569284, 32);
        }

        internal static object aagw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569316, 32);
        }

        internal static object aaha()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569348, 32);
        }

        internal static object aahi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569380, 32);
        }

        internal static object aahj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569412, 32);
        }

        internal static object aahl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569444, 32);
        }

        internal static string aahm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569476, 32);
        }

        internal static object aaie()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569508, 32);
        }

        internal static object aajk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569540, 32);
        }

        internal static object aajo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569572, 32);
        }

        internal static object aajp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569604, 32);
        }

        internal static object aajq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569636, 32);
        }

        internal static object aajr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569668, 32);
        }

        internal static object aajs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569700, 32);
        }

        internal static object aakb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569732, 32);
        }

        internal static object aakk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569764, 32);
        }

        internal static object aakm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569796, 32);
        }

        internal static object aakn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569828, 32);
        }

        internal static object aako()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569860, 32);
        }

        internal static object aakp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569892, 32);
        }

        internal static object aakr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569924, 32);
        }

        internal static object aaks()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569956, 32);
        }

        internal static object aakt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 569988, 32);
        }

        internal static object aaku()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570020, 32);
        }

        internal static object aakv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570052, 32);
        }

        internal static object aakw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570084, 32);
        }

        internal static object aakx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570116, 32);
        }

        internal static object aaky()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570148, 32);
        }

        internal static object aakz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570180, 32);
        }

        internal static object aala()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570212, 32);
        }

        internal static object aalb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570244, 32);
        }

        internal static object aalc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570276, 32);
        }

        internal static object aald()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570308, 32);
        }

        internal static object aale()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570340, 32);
        }

        internal static object aalf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570372, 32);
        }

        internal static object aalg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570404, 32);
        }

        internal static object aalh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570436, 32);
        }

        internal static object aali()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570468, 32);
        }

        internal static object aalj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570500, 32);
        }

        internal static object aalk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570532, 32);
        }

        internal static object aall()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570564, 32);
        }

        internal static object aalm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570596, 32);
        }

        internal static object aaln()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570628, 32);
        }

        internal static object aalo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570660, 32);
        }

        internal static object aalp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570692, 32);
        }

        internal static object aalq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570724, 32);
        }

        internal static object aalr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570756, 32);
        }

        internal static object aals()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570788, 32);
        }

        internal static object aalt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570820, 32);
        }

        internal static object aalu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570852, 32);
        }

        internal static object aalv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570884, 32);
        }

        internal static object aalw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570916, 32);
        }

        internal static object aalx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570948, 32);
        }

        internal static object aaly()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 570980, 32);
        }

        internal static object aalz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571012, 32);
        }

        internal static object aama()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571044, 32);
        }

        internal static object aamb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571076, 32);
        }

        internal static object aamc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571108, 32);
        }

        internal static object aamd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571140, 32);
        }

        internal static object aame()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571172, 32);
        }

        internal static object aamf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571204, 32);
        }

        internal static object aamg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571236, 32);
        }

        internal static object aamh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571268, 32);
        }

        internal static object aami()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571300, 32);
        }

        internal static object aamj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571332, 32);
        }

        internal static object aamr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571364, 32);
        }

        internal static object aams()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571396, 32);
        }

        internal static object aamt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571428, 32);
        }

        internal static object aamu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571460, 32);
        }

        internal static object aamx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571492, 32);
        }

        internal static object aamy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571524, 32);
        }

        internal static object aamz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571556, 32);
        }

        internal static object aana()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571588, 32);
        }

        internal static object aanb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571620, 32);
        }

        internal static object aanc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571652, 32);
        }

        internal static object aand()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571684, 32);
        }

        internal static object aane()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571716, 32);
        }

        internal static object aani()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571748, 32);
        }

        internal static object aanj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571780, 32);
        }

        internal static object aank()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571812, 32);
        }

        internal static object aanl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571844, 32);
        }

        internal static object aanm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571876, 32);
        }

        internal static object aano()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571908, 32);
        }

        internal static object aanp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571940, 32);
        }

        internal static object aanq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 571972, 32);
        }

        internal static object aanr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572004, 32);
        }

        internal static object aans()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572036, 32);
        }

        internal static object aant()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572068, 32);
        }

        internal static object aanu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572100, 32);
        }

        internal static object aanv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572132, 32);
        }

        internal static object aanw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572164, 32);
        }

        internal static object aanx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572196, 32);
        }

        internal static object aany()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572228, 32);
        }

        internal static object aanz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572260, 32);
        }

        internal static string aaoa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572292, 32);
        }

        internal static object aaov()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572324, 32);
        }

        internal static object aapn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572356, 32);
        }

        internal static string aapp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572388, 32);
        }

        internal static object aapz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572420, 32);
        }

        internal static string aaqa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572452, 32);
        }

        internal static object aaqb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572484, 32);
        }

        internal static string aaqc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572516, 32);
        }

        internal static string aaqd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572548, 32);
        }

        internal static string aaqe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572580, 32);
        }

        internal static object aaqf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572612, 32);
        }

        internal static object aaqg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572644, 32);
        }

        internal static object aaqh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572676, 32);
        }

        internal static object aaqi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572708, 32);
        }

        internal static object aaqj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572740, 32);
        }

        internal static string aaqk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572772, 32);
        }

        internal static object aaql()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572804, 32);
        }

        internal static object aaqm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572836, 32);
        }

        internal static object aaqn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572868, 32);
        }

        internal static object aaqo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572900, 32);
        }

        internal static string aaqp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572932, 32);
        }

        internal static string aaqq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572964, 32);
        }

        internal static string aaqr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 572996, 32);
        }

        internal static object aaqs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573028, 32);
        }

        internal static string aaqt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573060, 32);
        }

        internal static string aaqu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573092, 32);
        }

        internal static object aaqv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573124, 32);
        }

        internal static string aaqw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573156, 32);
        }

        internal static object aaqx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573188, 32);
        }

        internal static object aaqy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573220, 32);
        }

        internal static object aaqz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573252, 32);
        }

        internal static object aara()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573284, 32);
        }

        internal static object aarb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573316, 32);
        }

        internal static object aarc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573348, 32);
        }

        internal static string aard()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573380, 32);
        }

        internal static string aare()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573412, 32);
        }

        internal static string aarf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573444, 32);
        }

        internal static string aarg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573476, 32);
        }

        internal static object aarh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573508, 32);
        }

        internal static object aari()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573540, 32);
        }

        internal static object aarj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573572, 32);
        }

        internal static object aark()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573604, 32);
        }

        internal static object aarl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573636, 32);
        }

        internal static object aarm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573668, 32);
        }

        internal static object aarn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573700, 32);
        }

        internal static object aaro()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573732, 32);
        }

        internal static string aarp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573764, 32);
        }

        internal static string aarq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573796, 32);
        }

        internal static object aarr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573828, 32);
        }

        internal static object aars()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573860, 32);
        }

        internal static object aart()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573892, 32);
        }

        internal static object aaru()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573924, 32);
        }

        internal static object aarv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573956, 32);
        }

        internal static object aarw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 573988, 32);
        }

        internal static object aarx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574020, 32);
        }

        internal static object aary()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574052, 32);
        }

        internal static object aarz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574084, 32);
        }

        internal static object aasa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574116, 32);
        }

        internal static object aasb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574148, 32);
        }

        internal static object aasc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574180, 32);
        }

        internal static object aasd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574212, 32);
        }

        internal static object aase()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574244, 32);
        }

        internal static object aasf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574276, 32);
        }

        internal static object aasg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574308, 32);
        }

        internal static object aash()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574340, 32);
        }

        internal static object aasi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574372, 32);
        }

        internal static object aasj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574404, 32);
        }

        internal static object aask()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574436, 32);
        }

        internal static object aasl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574468, 32);
        }

        internal static object aasm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574500, 32);
        }

        internal static object aasn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574532, 32);
        }

        internal static object aaso()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574564, 32);
        }

        internal static object aasp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574596, 32);
        }

        internal static object aasq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574628, 32);
        }

        internal static object aasr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574660, 32);
        }

        internal static object aass()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574692, 32);
        }

        internal static object aast()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574724, 32);
        }

        internal static object aasu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574756, 32);
        }

        internal static object aasv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574788, 32);
        }

        internal static object aasw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574820, 32);
        }

        internal static object aasx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574852, 32);
        }

        internal static object aasy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574884, 32);
        }

        internal static object aasz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574916, 32);
        }

        internal static object aata()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574948, 32);
        }

        internal static object aatb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 574980, 32);
        }

        internal static object aatc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575012, 32);
        }

        internal static object aatd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575044, 32);
        }

        internal static string aate()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575076, 32);
        }

        internal static object aatf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575108, 32);
        }

        internal static string aatg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575140, 32);
        }

        internal static object aath()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575172, 32);
        }

        internal static object aati()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575204, 32);
        }

        internal static object aatj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575236, 32);
        }

        internal static object aatk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575268, 32);
        }

        internal static object aatl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575300, 32);
        }

        internal static object aatm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575332, 32);
        }

        internal static object aatn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575364, 32);
        }

        internal static object aato()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575396, 32);
        }

        internal static object aatp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575428, 32);
        }

        internal static object aatq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575460, 32);
        }

        internal static string aatr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575492, 32);
        }

        internal static object aats()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575524, 32);
        }

        internal static object aatt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575556, 32);
        }

        internal static object aatu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575588, 32);
        }

        internal static object aatv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575620, 32);
        }

        internal static object aatw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575652, 32);
        }

        internal static object aatx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575684, 32);
        }

        internal static string aaty()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575716, 32);
        }

        internal static object aatz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575748, 32);
        }

        internal static object aaua()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575780, 32);
        }

        internal static object aaub()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575812, 32);
        }

        internal static object aauc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575844, 32);
        }

        internal static object aaud()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575876, 32);
        }

        internal static object aaue()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575908, 32);
        }

        internal static string aauf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575940, 32);
        }

        internal static object aaug()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 575972, 32);
        }

        internal static object aauh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576004, 32);
        }

        internal static object aaui()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576036, 32);
        }

        internal static object aauj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576068, 32);
        }

        internal static object aauk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576100, 32);
        }

        internal static object aaul()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576132, 32);
        }

        internal static object aaum()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576164, 32);
        }

        internal static object aaun()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576196, 32);
        }

        internal static string aauo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576228, 32);
        }

        internal static object aaup()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576260, 32);
        }

        internal static object aauq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576292, 32);
        }

        internal static string aaur()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576324, 32);
        }

        internal static object aaus()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576356, 32);
        }

        internal static object aaut()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576388, 32);
        }

        internal static object aauu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576420, 32);
        }

        internal static object aauv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576452, 32);
        }

        internal static object aauw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576484, 32);
        }

        internal static object aaux()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576516, 32);
        }

        internal static object aauy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576548, 32);
        }

        internal static string aauz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576580, 32);
        }

        internal static object aava()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576612, 32);
        }

        internal static object aavb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576644, 32);
        }

        internal static object aavc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576676, 32);
        }

        internal static object aavd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576708, 32);
        }

        internal static object aave()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576740, 32);
        }

        internal static object aavf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576772, 32);
        }

        internal static object aavg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576804, 32);
        }

        internal static object aavh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576836, 32);
        }

        internal static object aavi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576868, 32);
        }

        internal static object aavj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576900, 32);
        }

        internal static object aavk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576932, 32);
        }

        internal static object aavl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576964, 32);
        }

        internal static object aavm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 576996, 32);
        }

        internal static object aavn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577028, 32);
        }

        internal static object aavo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577060, 32);
        }

        internal static object aavp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577092, 32);
        }

        internal static object aavq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577124, 32);
        }

        internal static object aavr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577156, 32);
        }

        internal static object aavs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577188, 32);
        }

        internal static object aavt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577220, 32);
        }

        internal static object aavu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577252, 32);
        }

        internal static object aavv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577284, 32);
        }

        internal static string aawe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577316, 32);
        }

        internal static string aawo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577348, 32);
        }

        internal static string aayk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577380, 32);
        }

        internal static string aayl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577412, 32);
        }

        internal static string aaym()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577444, 32);
        }

        internal static string aayn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577476, 32);
        }

        internal static string aayo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577508, 32);
        }

        internal static string aayp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577540, 32);
        }

        internal static string aayq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577572, 32);
        }

        internal static string aayr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577604, 32);
        }

        internal static string aays()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577636, 32);
        }

        internal static string aayt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577668, 32);
        }

        internal static string aayu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577700, 32);
        }

        internal static string aayv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577732, 32);
        }

        internal static string aayw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577764, 32);
        }

        internal static string aayx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577796, 32);
        }

        internal static string aayy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577828, 32);
        }

        internal static string aayz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577860, 32);
        }

        internal static string aaza()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577892, 32);
        }

        internal static string aazb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577924, 32);
        }

        internal static string aazc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577956, 32);
        }

        internal static string aazd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 577988, 32);
        }

        internal static string aaze()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578020, 32);
        }

        internal static string aazf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578052, 32);
        }

        internal static string aazg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578084, 32);
        }

        internal static string aazh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578116, 32);
        }

        internal static string aazi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578148, 32);
        }

        internal static string aazj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578180, 32);
        }

        internal static string aazk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578212, 32);
        }

        internal static string aazl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578244, 32);
        }

        internal static string aazm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578276, 32);
        }

        internal static string aazn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578308, 32);
        }

        internal static object aazo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578340, 32);
        }

        internal static object aazp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578372, 32);
        }

        internal static object aazq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578404, 32);
        }

        internal static object aazr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578436, 32);
        }

        internal static object aazs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578468, 32);
        }

        internal static object aazt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578500, 32);
        }

        internal static object aazu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578532, 32);
        }

        internal static object aazv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578564, 32);
        }

        internal static object aazw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578596, 32);
        }

        internal static object aazx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578628, 32);
        }

        internal static object aazy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578660, 32);
        }

        internal static object aazz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578692, 32);
        }

        internal static object abaa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578724, 32);
        }

        internal static object abab()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578756, 32);
        }

        internal static object abac()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578788, 32);
        }

        internal static object abad()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578820, 32);
        }

        internal static object abae()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578852, 32);
        }

        internal static object abaf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578884, 32);
        }

        internal static object abag()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578916, 32);
        }

        internal static object abah()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578948, 32);
        }

        internal static object abai()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 578980, 32);
        }

        internal static object abaj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579012, 32);
        }

        internal static object abak()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579044, 32);
        }

        internal static string abal()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579076, 32);
        }

        internal static string abam()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579108, 32);
        }

        internal static string aban()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579140, 32);
        }

        internal static string abao()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579172, 32);
        }

        internal static string abap()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579204, 32);
        }

        internal static string abaq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579236, 32);
        }

        internal static string abar()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579268, 32);
        }

        internal static string abas()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579300, 32);
        }

        internal static string abat()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579332, 32);
        }

        internal static string abau()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579364, 32);
        }

        internal static string abav()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579396, 32);
        }

        internal static string abaw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579428, 32);
        }

        internal static string abax()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579460, 32);
        }

        internal static object abay()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579492, 32);
        }

        internal static object abaz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579524, 32);
        }

        internal static object abba()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579556, 32);
        }

        internal static object abbb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579588, 32);
        }

        internal static object abbc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579620, 32);
        }

        internal static object abbd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579652, 32);
        }

        internal static object abbs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579684, 32);
        }

        internal static object abdm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579716, 32);
        }

        internal static string abds()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579748, 32);
        }

        internal static object abdt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579780, 32);
        }

        internal static object abea()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579812, 32);
        }

        internal static object abeb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579844, 32);
        }

        internal static object abec()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579876, 32);
        }

        internal static object abed()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579908, 32);
        }

        internal static object abee()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579940, 32);
        }

        internal static object abef()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 579972, 32);
        }

        internal static object abeg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580004, 32);
        }

        internal static object abeh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580036, 32);
        }

        internal static object abei()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580068, 32);
        }

        internal static object abej()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580100, 32);
        }

        internal static object abek()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580132, 32);
        }

        internal static object abel()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580164, 32);
        }

        internal static object abem()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580196, 32);
        }

        internal static object aben()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580228, 32);
        }

        internal static object abeo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580260, 32);
        }

        internal static object abep()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580292, 32);
        }

        internal static object abeq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580324, 32);
        }

        internal static object aber()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580356, 32);
        }

        internal static object abes()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580388, 32);
        }

        internal static object abet()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580420, 32);
        }

        internal static object abeu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580452, 32);
        }

        internal static object abev()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580484, 32);
        }

        internal static object abew()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580516, 32);
        }

        internal static object abfe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580548, 32);
        }

        internal static object abfh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580580, 32);
        }

        internal static string abgd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580612, 32);
        }

        internal static string abgt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580644, 32);
        }

        internal static object abhi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580676, 32);
        }

        internal static object abhj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580708, 32);
        }

        internal static object abhk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580740, 32);
        }

        internal static object abhl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580772, 32);
        }

        internal static object abhm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580804, 32);
        }

        internal static object abhn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580836, 32);
        }

        internal static object abhq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580868, 32);
        }

        internal static object abhr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580900, 32);
        }

        internal static object abhs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580932, 32);
        }

        internal static object abht()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580964, 32);
        }

        internal static object abhu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 580996, 32);
        }

        internal static object abhv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581028, 32);
        }

        internal static object abhw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581060, 32);
        }

        internal static object abhx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581092, 32);
        }

        internal static object abhy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581124, 32);
        }

        internal static object abhz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581156, 32);
        }

        internal static object abia()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581188, 32);
        }

        internal static object abib()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581220, 32);
        }

        internal static object abic()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581252, 32);
        }

        internal static object abid()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581284, 32);
        }

        internal static object abie()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581316, 32);
        }

        internal static object abif()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581348, 32);
        }

        internal static object abig()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581380, 32);
        }

        internal static object abih()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581412, 32);
        }

        internal static object abii()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581444, 32);
        }

        internal static object abij()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581476, 32);
        }

        internal static object abik()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581508, 32);
        }

        internal static object abil()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581540, 32);
        }

        internal static object abim()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581572, 32);
        }

        internal static object abio()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581604, 32);
        }

        internal static object abip()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581636, 32);
        }

        internal static object abiq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581668, 32);
        }

        internal static object abir()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581700, 32);
        }

        internal static object abis()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581732, 32);
        }

        internal static object abit()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581764, 32);
        }

        internal static object abiu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581796, 32);
        }

        internal static object abiv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581828, 32);
        }

        internal static object abiw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581860, 32);
        }

        internal static object abix()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581892, 32);
        }

        internal static object abiy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581924, 32);
        }

        internal static object abiz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581956, 32);
        }

        internal static object abja()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 581988, 32);
        }

        internal static object abjb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582020, 32);
        }

        internal static object abjc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582052, 32);
        }

        internal static object abjd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582084, 32);
        }

        internal static object abje()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582116, 32);
        }

        internal static object abjf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582148, 32);
        }

        internal static object abjg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582180, 32);
        }

        internal static object abjh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582212, 32);
        }

        internal static object abji()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582244, 32);
        }

        internal static object abjj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582276, 32);
        }

        internal static object abjk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582308, 32);
        }

        internal static object abjl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582340, 32);
        }

        internal static string abjm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582372, 32);
        }

        internal static object abjp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582404, 32);
        }

        internal static object abjr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582436, 32);
        }

        internal static object abko()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582468, 32);
        }

        internal static object abkp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582500, 32);
        }

        internal static object abkq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582532, 32);
        }

        internal static object abkr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582564, 32);
        }

        internal static object abks()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582596, 32);
        }

        internal static object abkt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582628, 32);
        }

        internal static object abku()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582660, 32);
        }

        internal static string abkv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582692, 32);
        }

        internal static string ablt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582724, 32);
        }

        internal static object abml()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582756, 32);
        }

        internal static object abmz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582788, 32);
        }

        internal static object abnc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582820, 32);
        }

        internal static object aboh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582852, 32);
        }

        internal static object aboo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582884, 32);
        }

        internal static string abop()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582916, 32);
        }

        internal static object aboq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582948, 32);
        }

        internal static object abor()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 582980, 32);
        }

        internal static object abos()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583012, 32);
        }

        internal static object abot()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583044, 32);
        }

        internal static string abou()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583076, 32);
        }

        internal static string abov()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583108, 32);
        }

        internal static object abow()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583140, 32);
        }

        internal static object abox()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583172, 32);
        }

        internal static object abpy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583204, 32);
        }

        internal static string abpz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583236, 32);
        }

        internal static object abqa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583268, 32);
        }

        internal static string abqb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583300, 32);
        }

        internal static string abqc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583332, 32);
        }

        internal static object abqd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583364, 32);
        }

        internal static object abqe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583396, 32);
        }

        internal static object abqf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583428, 32);
        }

        internal static object abqg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583460, 32);
        }

        internal static object abqh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583492, 32);
        }

        internal static object abqi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583524, 32);
        }

        internal static object abqj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583556, 32);
        }

        internal static object abqk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583588, 32);
        }

        internal static object abql()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583620, 32);
        }

        internal static string abqm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583652, 32);
        }

        internal static object abqn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583684, 32);
        }

        internal static object abqo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583716, 32);
        }

        internal static string abqp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583748, 32);
        }

        internal static object abqq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583780, 32);
        }

        internal static object abqr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583812, 32);
        }

        internal static object abqs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583844, 32);
        }

        internal static object abqt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583876, 32);
        }

        internal static object abqu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583908, 32);
        }

        internal static object abqv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583940, 32);
        }

        internal static object abqx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 583972, 32);
        }

        internal static object abrd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584004, 32);
        }

        internal static string abre()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584036, 32);
        }

        internal static object abrf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584068, 32);
        }

        internal static string abrv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584100, 32);
        }

        internal static object absg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584132, 32);
        }

        internal static object absj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584164, 32);
        }

        internal static object absx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584196, 32);
        }

        internal static string abtd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584228, 32);
        }

        internal static object abte()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584260, 32);
        }

        internal static object abtf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584292, 32);
        }

        internal static object abtg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584324, 32);
        }

        internal static object abth()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584356, 32);
        }

        internal static object abti()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584388, 32);
        }

        internal static object abtj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584420, 32);
        }

        internal static object abtk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584452, 32);
        }

        internal static object abtl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584484, 32);
        }

        internal static object abtm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584516, 32);
        }

        internal static object abtn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584548, 32);
        }

        internal static object abto()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584580, 32);
        }

        internal static object abtp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584612, 32);
        }

        internal static object abtq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584644, 32);
        }

        internal static object abtr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584676, 32);
        }

        internal static object abts()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584708, 32);
        }

        internal static object abtt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584740, 32);
        }

        internal static object abtu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584772, 32);
        }

        internal static object abtv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584804, 32);
        }

        internal static object abtw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584836, 32);
        }

        internal static object abtx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584868, 32);
        }

        internal static object abty()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584900, 32);
        }

        internal static object abtz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584932, 32);
        }

        internal static object abua()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584964, 32);
        }

        internal static object abub()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 584996, 32);
        }

        internal static object abuc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585028, 32);
        }

        internal static object abud()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585060, 32);
        }

        internal static object abue()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585092, 32);
        }

        internal static object abuf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585124, 32);
        }

        internal static object abug()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585156, 32);
        }

        internal static object abuh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585188, 32);
        }

        internal static object abui()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585220, 32);
        }

        internal static object abuj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585252, 32);
        }

        internal static object abuk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585284, 32);
        }

        internal static object abul()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585316, 32);
        }

        internal static object abum()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585348, 32);
        }

        internal static object abun()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585380, 32);
        }

        internal static object abuo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585412, 32);
        }

        internal static object abup()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585444, 32);
        }

        internal static object abuq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585476, 32);
        }

        internal static object abur()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585508, 32);
        }

        internal static object abus()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585540, 32);
        }

        internal static object abut()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585572, 32);
        }

        internal static object abuu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585604, 32);
        }

        internal static object abuv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585636, 32);
        }

        internal static object abuw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585668, 32);
        }

        internal static object abux()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585700, 32);
        }

        internal static object abuy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585732, 32);
        }

        internal static object abuz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585764, 32);
        }

        internal static object abva()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585796, 32);
        }

        internal static object abvb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585828, 32);
        }

        internal static object abvc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585860, 32);
        }

        internal static object abvd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585892, 32);
        }

        internal static object abve()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585924, 32);
        }

        internal static object abvf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585956, 32);
        }

        internal static object abvg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 585988, 32);
        }

        internal static object abvh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586020, 32);
        }

        internal static object abvi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586052, 32);
        }

        internal static object abvj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586084, 32);
        }

        internal static object abvk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586116, 32);
        }

        internal static object abvl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586148, 32);
        }

        internal static object abvm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586180, 32);
        }

        internal static string abvn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586212, 32);
        }

        internal static object abvo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586244, 32);
        }

        internal static string abvp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586276, 32);
        }

        internal static object abvq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586308, 32);
        }

        internal static string abvr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586340, 32);
        }

        internal static object abvs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586372, 32);
        }

        internal static string abvt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586404, 32);
        }

        internal static object abvu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586436, 32);
        }

        internal static string abvv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586468, 32);
        }

        internal static object abvw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586500, 32);
        }

        internal static string abvx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586532, 32);
        }

        internal static object abvy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586564, 32);
        }

        internal static string abvz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586596, 32);
        }

        internal static object abwa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586628, 32);
        }

        internal static string abwb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586660, 32);
        }

        internal static object abwc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586692, 32);
        }

        internal static string abwd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586724, 32);
        }

        internal static object abwe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586756, 32);
        }

        internal static string abwf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586788, 32);
        }

        internal static object abwg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586820, 32);
        }

        internal static string abwh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586852, 32);
        }

        internal static object abwi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586884, 32);
        }

        internal static string abwj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586916, 32);
        }

        internal static object abwk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586948, 32);
        }

        internal static string abwl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 586980, 32);
        }

        internal static object abwm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587012, 32);
        }

        internal static string abwn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587044, 32);
        }

        internal static object abwo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587076, 32);
        }

        internal static string abwp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587108, 32);
        }

        internal static object abwq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587140, 32);
        }

        internal static string abwr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587172, 32);
        }

        internal static object abws()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587204, 32);
        }

        internal static string abwt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587236, 32);
        }

        internal static object abwu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587268, 32);
        }

        internal static string abwv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587300, 32);
        }

        internal static object abww()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587332, 32);
        }

        internal static string abwx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587364, 32);
        }

        internal static object abwy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587396, 32);
        }

        internal static string abwz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587428, 32);
        }

        internal static object abxa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587460, 32);
        }

        internal static string abxb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587492, 32);
        }

        internal static object abxc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587524, 32);
        }

        internal static string abxd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587556, 32);
        }

        internal static object abxe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587588, 32);
        }

        internal static string abxf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587620, 32);
        }

        internal static object abxg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587652, 32);
        }

        internal static string abxh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587684, 32);
        }

        internal static object abxi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587716, 32);
        }

        internal static string abxj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587748, 32);
        }

        internal static object abxk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587780, 32);
        }

        internal static string abxl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587812, 32);
        }

        internal static object abxm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587844, 32);
        }

        internal static string abxn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587876, 32);
        }

        internal static object abxo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587908, 32);
        }

        internal static string abxp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587940, 32);
        }

        internal static object abxq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 587972, 32);
        }

        internal static string abxr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588004, 32);
        }

        internal static object abxs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588036, 32);
        }

        internal static string abxt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588068, 32);
        }

        internal static object abxu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588100, 32);
        }

        internal static string abxv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588132, 32);
        }

        internal static object abxw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588164, 32);
        }

        internal static string abxx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588196, 32);
        }

        internal static object abxy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588228, 32);
        }

        internal static string abxz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588260, 32);
        }

        internal static object abya()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588292, 32);
        }

        internal static string abyb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588324, 32);
        }

        internal static string abyc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588356, 32);
        }

        internal static string abyd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588388, 32);
        }

        internal static string abye()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588420, 32);
        }

        internal static string abyf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588452, 32);
        }

        internal static string abyg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588484, 32);
        }

        internal static string abyh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588516, 32);
        }

        internal static string abyi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588548, 32);
        }

        internal static string abyj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588580, 32);
        }

        internal static string abyk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588612, 32);
        }

        internal static string abyl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588644, 32);
        }

        internal static string abym()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588676, 32);
        }

        internal static string abyn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588708, 32);
        }

        internal static string abyo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588740, 32);
        }

        internal static string abyp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588772, 32);
        }

        internal static string abyq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588804, 32);
        }

        internal static string abyr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588836, 32);
        }

        internal static string abys()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588868, 32);
        }

        internal static string abyt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588900, 32);
        }

        internal static string abyu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588932, 32);
        }

        internal static string abyv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588964, 32);
        }

        internal static string abyw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 588996, 32);
        }

        internal static string abyx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589028, 32);
        }

        internal static string abyy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589060, 32);
        }

        internal static string abyz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589092, 32);
        }

        internal static string abza()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589124, 32);
        }

        internal static string abzb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589156, 32);
        }

        internal static string abzc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589188, 32);
        }

        internal static string abzd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589220, 32);
        }

        internal static string abze()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589252, 32);
        }

        internal static string abzf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589284, 32);
        }

        internal static string abzg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589316, 32);
        }

        internal static string abzh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589348, 32);
        }

        internal static string abzi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589380, 32);
        }

        internal static string abzj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589412, 32);
        }

        internal static string abzk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589444, 32);
        }

        internal static string abzl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589476, 32);
        }

        internal static string abzm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589508, 32);
        }

        internal static string abzn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589540, 32);
        }

        internal static string abzo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589572, 32);
        }

        internal static string abzp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589604, 32);
        }

        internal static string abzq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589636, 32);
        }

        internal static object acaw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589668, 32);
        }

        internal static object acbd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589700, 32);
        }

        internal static object acbe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589732, 32);
        }

        internal static object acbf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589764, 32);
        }

        internal static object acco()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589796, 32);
        }

        internal static object accp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589828, 32);
        }

        internal static object accq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589860, 32);
        }

        internal static object accr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589892, 32);
        }

        internal static object accs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589924, 32);
        }

        internal static object accv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589956, 32);
        }

        internal static object accx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 589988, 32);
        }

        internal static object acdi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590020, 32);
        }

        internal static object acdj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590052, 32);
        }

        internal static object acdk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590084, 32);
        }

        internal static object acdm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590116, 32);
        }

        internal static object acdn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590148, 32);
        }

        internal static object acdp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590180, 32);
        }

        internal static object acdq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590212, 32);
        }

        internal static object acdr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590244, 32);
        }

        internal static object acds()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590276, 32);
        }

        internal static object acdt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590308, 32);
        }

        internal static object acdu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590340, 32);
        }

        internal static object acdv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590372, 32);
        }

        internal static object acdw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590404, 32);
        }

        internal static object acdx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590436, 32);
        }

        internal static object acdy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590468, 32);
        }

        internal static object acdz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590500, 32);
        }

        internal static object acea()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590532, 32);
        }

        internal static object aced()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590564, 32);
        }

        internal static object acee()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590596, 32);
        }

        internal static object acem()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590628, 32);
        }

        internal static object acen()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590660, 32);
        }

        internal static object aceo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590692, 32);
        }

        internal static object acep()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590724, 32);
        }

        internal static object aceq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590756, 32);
        }

        internal static object aceu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590788, 32);
        }

        internal static object acex()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590820, 32);
        }

        internal static object acfd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590852, 32);
        }

        internal static object acfe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590884, 32);
        }

        internal static object acff()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590916, 32);
        }

        internal static object acfg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590948, 32);
        }

        internal static object acfh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 590980, 32);
        }

        internal static object acfi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591012, 32);
        }

        internal static object acfj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591044, 32);
        }

        internal static object acfk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591076, 32);
        }

        internal static object acfm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591108, 32);
        }

        internal static object acfu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591140, 32);
        }

        internal static object acfv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591172, 32);
        }

        internal static string acfw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591204, 32);
        }

        internal static object acfx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591236, 32);
        }

        internal static object acfy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591268, 32);
        }

        internal static string acfz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591300, 32);
        }

        internal static object acga()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591332, 32);
        }

        internal static object acgb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591364, 32);
        }

        internal static object acgc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591396, 32);
        }

        internal static object acgg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591428, 32);
        }

        internal static object acgh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591460, 32);
        }

        internal static object acgi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591492, 32);
        }

        internal static object acgj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591524, 32);
        }

        internal static object acgk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591556, 32);
        }

        internal static object acgl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591588, 32);
        }

        internal static object acgm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591620, 32);
        }

        internal static object acgn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591652, 32);
        }

        internal static object acgo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591684, 32);
        }

        internal static object acgp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591716, 32);
        }

        internal static object acgq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591748, 32);
        }

        internal static object acgr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591780, 32);
        }

        internal static object acgs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591812, 32);
        }

        internal static object acgt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591844, 32);
        }

        internal static object acgu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591876, 32);
        }

        internal static object acgv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591908, 32);
        }

        internal static object acgw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591940, 32);
        }

        internal static object acgx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 591972, 32);
        }

        internal static object acgy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592004, 32);
        }

        internal static object acgz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592036, 32);
        }

        internal static object acha()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592068, 32);
        }

        internal static object achb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592100, 32);
        }

        internal static object achc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592132, 32);
        }

        internal static object achd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592164, 32);
        }

        internal static object ache()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592196, 32);
        }

        internal static object achf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592228, 32);
        }

        internal static object achg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592260, 32);
        }

        internal static object achh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592292, 32);
        }

        internal static object achi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592324, 32);
        }

        internal static object achj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592356, 32);
        }

        internal static object achk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592388, 32);
        }

        internal static object achl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592420, 32);
        }

        internal static object achm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592452, 32);
        }

        internal static object achn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592484, 32);
        }

        internal static object acho()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592516, 32);
        }

        internal static object achp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592548, 32);
        }

        internal static object achq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592580, 32);
        }

        internal static object achr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592612, 32);
        }

        internal static string achs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592644, 32);
        }

        internal static string acht()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592676, 32);
        }

        internal static string achu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592708, 32);
        }

        internal static object achv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592740, 32);
        }

        internal static object achw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592772, 32);
        }

        internal static string achx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592804, 32);
        }

        internal static string achy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592836, 32);
        }

        internal static string achz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592868, 32);
        }

        internal static string acia()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592900, 32);
        }

        internal static string acib()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592932, 32);
        }

        internal static string acic()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592964, 32);
        }

        internal static string acie()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 592996, 32);
        }

        internal static string acif()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593028, 32);
        }

        internal static string acig()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593060, 32);
        }

        internal static string acih()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593092, 32);
        }

        internal static string acii()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593124, 32);
        }

        internal static string acij()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593156, 32);
        }

        internal static object acik()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593188, 32);
        }

        internal static string acil()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593220, 32);
        }

        internal static object acim()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593252, 32);
        }

        internal static object acip()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593284, 32);
        }

        internal static object aciq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593316, 32);
        }

        internal static object acir()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593348, 32);
        }

        internal static object acis()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593380, 32);
        }

        internal static object acit()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593412, 32);
        }

        internal static object aciu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593444, 32);
        }

        internal static object aciv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593476, 32);
        }

        internal static object aciw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593508, 32);
        }

        internal static string acix()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593540, 32);
        }

        internal static string aciy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593572, 32);
        }

        internal static string aciz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593604, 32);
        }

        internal static string acja()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593636, 32);
        }

        internal static string acjb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593668, 32);
        }

        internal static string acjc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593700, 32);
        }

        internal static string acjd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593732, 32);
        }

        internal static string acje()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593764, 32);
        }

        internal static string acjf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593796, 32);
        }

        internal static string acjg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593828, 32);
        }

        internal static string acjh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593860, 32);
        }

        internal static string acji()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593892, 32);
        }

        internal static string acjj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593924, 32);
        }

        internal static string acjk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593956, 32);
        }

        internal static object acjl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 593988, 32);
        }

        internal static object acjm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594020, 32);
        }

        internal static object acjn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594052, 32);
        }

        internal static string acjo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594084, 32);
        }

        internal static string acjp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594116, 32);
        }

        internal static string acjq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594148, 32);
        }

        internal static object acjr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594180, 32);
        }

        internal static string acjs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594212, 32);
        }

        internal static string acjt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594244, 32);
        }

        internal static string acju()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594276, 32);
        }

        internal static string acjv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594308, 32);
        }

        internal static object acjw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594340, 32);
        }

        internal static object acjx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594372, 32);
        }

        internal static object acjy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594404, 32);
        }

        internal static object acjz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594436, 32);
        }

        internal static object acka()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594468, 32);
        }

        internal static object ackb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594500, 32);
        }

        internal static string ackc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594532, 32);
        }

        internal static string ackd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594564, 32);
        }

        internal static object acke()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594596, 32);
        }

        internal static object ackf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594628, 32);
        }

        internal static string ackg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594660, 32);
        }

        internal static string ackh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594692, 32);
        }

        internal static string acki()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594724, 32);
        }

        internal static string ackj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594756, 32);
        }

        internal static string ackk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594788, 32);
        }

        internal static string ackl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594820, 32);
        }

        internal static string ackm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594852, 32);
        }

        internal static string ackn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594884, 32);
        }

        internal static string acko()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594916, 32);
        }

        internal static string ackp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594948, 32);
        }

        internal static string ackq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 594980, 32);
        }

        internal static string ackr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595012, 32);
        }

        internal static string acks()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595044, 32);
        }

        internal static string ackt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595076, 32);
        }

        internal static string acku()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595108, 32);
        }

        internal static string ackv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595140, 32);
        }

        internal static string ackw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595172, 32);
        }

        internal static string ackx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595204, 32);
        }

        internal static object acky()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595236, 32);
        }

        internal static string ackz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595268, 32);
        }

        internal static object acla()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595300, 32);
        }

        internal static string aclb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595332, 32);
        }

        internal static string aclc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595364, 32);
        }

        internal static string acld()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595396, 32);
        }

        internal static object acle()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595428, 32);
        }

        internal static string aclf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595460, 32);
        }

        internal static string aclg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595492, 32);
        }

        internal static object aclh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595524, 32);
        }

        internal static string acli()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595556, 32);
        }

        internal static string aclj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595588, 32);
        }

        internal static string aclk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595620, 32);
        }

        internal static string acll()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595652, 32);
        }

        internal static object aclm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595684, 32);
        }

        internal static string acln()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595716, 32);
        }

        internal static object aclo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595748, 32);
        }

        internal static string aclp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595780, 32);
        }

        internal static object aclq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595812, 32);
        }

        internal static object aclr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595844, 32);
        }

        internal static object acls()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595876, 32);
        }

        internal static object aclt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595908, 32);
        }

        internal static object aclu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595940, 32);
        }

        internal static object aclv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 595972, 32);
        }

        internal static object aclw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596004, 32);
        }

        internal static object aclx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596036, 32);
        }

        internal static object acly()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596068, 32);
        }

        internal static object aclz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596100, 32);
        }

        internal static object acma()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596132, 32);
        }

        internal static object acmb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596164, 32);
        }

        internal static object acmc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596196, 32);
        }

        internal static object acmd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596228, 32);
        }

        internal static object acme()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596260, 32);
        }

        internal static object acmf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596292, 32);
        }

        internal static object acmg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596324, 32);
        }

        internal static object acmh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596356, 32);
        }

        internal static object acmi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596388, 32);
        }

        internal static object acmj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596420, 32);
        }

        internal static object acmk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596452, 32);
        }

        internal static object acml()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596484, 32);
        }

        internal static object acmm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596516, 32);
        }

        internal static object acmn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596548, 32);
        }

        internal static object acmo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596580, 32);
        }

        internal static object acmp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596612, 32);
        }

        internal static object acmq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596644, 32);
        }

        internal static object acmr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596676, 32);
        }

        internal static object acms()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596708, 32);
        }

        internal static object acmt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596740, 32);
        }

        internal static object acmu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596772, 32);
        }

        internal static object acmv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596804, 32);
        }

        internal static object acmw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596836, 32);
        }

        internal static object acmx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596868, 32);
        }

        internal static object acmy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596900, 32);
        }

        internal static object acmz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596932, 32);
        }

        internal static object acna()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596964, 32);
        }

        internal static object acnb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 596996, 32);
        }

        internal static object acnc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597028, 32);
        }

        internal static object acnd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597060, 32);
        }

        internal static object acne()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597092, 32);
        }

        internal static object acnf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597124, 32);
        }

        internal static object acng()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597156, 32);
        }

        internal static object acnh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597188, 32);
        }

        internal static object acni()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597220, 32);
        }

        internal static object acnj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597252, 32);
        }

        internal static object acnk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597284, 32);
        }

        internal static object acnl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597316, 32);
        }

        internal static object acnm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597348, 32);
        }

        internal static object acnn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597380, 32);
        }

        internal static object acno()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597412, 32);
        }

        internal static object acnp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597444, 32);
        }

        internal static object acnq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597476, 32);
        }

        internal static object acnr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597508, 32);
        }

        internal static object acns()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597540, 32);
        }

        internal static object acnt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597572, 32);
        }

        internal static object acnu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597604, 32);
        }

        internal static object acnv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597636, 32);
        }

        internal static object acnw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597668, 32);
        }

        internal static object acnx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597700, 32);
        }

        internal static object acny()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597732, 32);
        }

        internal static object acnz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597764, 32);
        }

        internal static object acoa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597796, 32);
        }

        internal static object acob()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597828, 32);
        }

        internal static object acoc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597860, 32);
        }

        internal static object acod()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597892, 32);
        }

        internal static object acoe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597924, 32);
        }

        internal static object acof()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597956, 32);
        }

        internal static object acog()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 597988, 32);
        }

        internal static object acoh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598020, 32);
        }

        internal static object acoi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598052, 32);
        }

        internal static object acoj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598084, 32);
        }

        internal static object acok()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598116, 32);
        }

        internal static object acol()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598148, 32);
        }

        internal static object acom()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598180, 32);
        }

        internal static object acon()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598212, 32);
        }

        internal static object acoo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598244, 32);
        }

        internal static object acop()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598276, 32);
        }

        internal static object acoq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598308, 32);
        }

        internal static object acor()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598340, 32);
        }

        internal static object acos()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598372, 32);
        }

        internal static object acot()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598404, 32);
        }

        internal static object acou()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598436, 32);
        }

        internal static object acov()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598468, 32);
        }

        internal static object acow()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598500, 32);
        }

        internal static object acox()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598532, 32);
        }

        internal static object acoy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598564, 32);
        }

        internal static object acoz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598596, 32);
        }

        internal static object acpa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598628, 32);
        }

        internal static object acpb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598660, 32);
        }

        internal static object acpc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598692, 32);
        }

        internal static object acpd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598724, 32);
        }

        internal static object acpi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598756, 32);
        }

        internal static object acpk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598788, 32);
        }

        internal static object acpm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598820, 32);
        }

        internal static object acpo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598852, 32);
        }

        internal static object acsf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598884, 32);
        }

        internal static object acsm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598916, 32);
        }

        internal static object acsy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598948, 32);
        }

        internal static object acsz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 598980, 32);
        }

        internal static object acta()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599012, 32);
        }

        internal static object actb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599044, 32);
        }

        internal static object actc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599076, 32);
        }

        internal static object actd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599108, 32);
        }

        internal static object acte()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599140, 32);
        }

        internal static object actf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599172, 32);
        }

        internal static object actg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599204, 32);
        }

        internal static object acth()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599236, 32);
        }

        internal static object acti()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599268, 32);
        }

        internal static object actj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599300, 32);
        }

        internal static object actk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599332, 32);
        }

        internal static object actl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599364, 32);
        }

        internal static object actm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599396, 32);
        }

        internal static object actn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599428, 32);
        }

        internal static object acto()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599460, 32);
        }

        internal static object actp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599492, 32);
        }

        internal static object actq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599524, 32);
        }

        internal static object actr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599556, 32);
        }

        internal static object acts()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599588, 32);
        }

        internal static object actt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599620, 32);
        }

        internal static object actu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599652, 32);
        }

        internal static object actv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599684, 32);
        }

        internal static object actw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599716, 32);
        }

        internal static object actx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599748, 32);
        }

        internal static object acty()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599780, 32);
        }

        internal static object actz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599812, 32);
        }

        internal static object acua()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599844, 32);
        }

        internal static object acub()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599876, 32);
        }

        internal static object acuc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599908, 32);
        }

        internal static object acud()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599940, 32);
        }

        internal static object acue()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 599972, 32);
        }

        internal static object acuf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600004, 32);
        }

        internal static object acug()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600036, 32);
        }

        internal static object acuh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600068, 32);
        }

        internal static object acui()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600100, 32);
        }

        internal static object acuj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600132, 32);
        }

        internal static object acuk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600164, 32);
        }

        internal static object acul()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600196, 32);
        }

        internal static object acum()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600228, 32);
        }

        internal static object acun()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600260, 32);
        }

        internal static object acuo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600292, 32);
        }

        internal static object acup()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600324, 32);
        }

        internal static object acuq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600356, 32);
        }

        internal static object acur()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600388, 32);
        }

        internal static object acus()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600420, 32);
        }

        internal static object acut()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600452, 32);
        }

        internal static object acuu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600484, 32);
        }

        internal static object acuv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600516, 32);
        }

        internal static object acuw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600548, 32);
        }

        internal static object acxy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600580, 32);
        }

        internal static object acyi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600612, 32);
        }

        internal static object acyj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600644, 32);
        }

        internal static object acyk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600676, 32);
        }

        internal static object acyl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600708, 32);
        }

        internal static object acym()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600740, 32);
        }

        internal static object acyn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600772, 32);
        }

        internal static object acyo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600804, 32);
        }

        internal static object acyp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600836, 32);
        }

        internal static object acyq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600868, 32);
        }

        internal static object acyr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600900, 32);
        }

        internal static object acys()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600932, 32);
        }

        internal static object acyt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600964, 32);
        }

        internal static object acyu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 600996, 32);
        }

        internal static object acyv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601028, 32);
        }

        internal static object acyw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601060, 32);
        }

        internal static object acyx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601092, 32);
        }

        internal static object acyy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601124, 32);
        }

        internal static object acyz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601156, 32);
        }

        internal static object acza()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601188, 32);
        }

        internal static object aczb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601220, 32);
        }

        internal static object aczc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601252, 32);
        }

        internal static object aczd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601284, 32);
        }

        internal static object acze()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601316, 32);
        }

        internal static object aczf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601348, 32);
        }

        internal static object aczg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601380, 32);
        }

        internal static object aczh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601412, 32);
        }

        internal static object aczi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601444, 32);
        }

        internal static object aczj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601476, 32);
        }

        internal static object aczk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601508, 32);
        }

        internal static object aczl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601540, 32);
        }

        internal static object aczm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601572, 32);
        }

        internal static object aczn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601604, 32);
        }

        internal static object aczo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601636, 32);
        }

        internal static object aczp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601668, 32);
        }

        internal static object aczq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601700, 32);
        }

        internal static object aczr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601732, 32);
        }

        internal static object aczs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601764, 32);
        }

        internal static object aczt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601796, 32);
        }

        internal static object aczu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601828, 32);
        }

        internal static object aczv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601860, 32);
        }

        internal static object aczw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601892, 32);
        }

        internal static object aczx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601924, 32);
        }

        internal static object aczy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601956, 32);
        }

        internal static object aczz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 601988, 32);
        }

        internal static object adaa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602020, 32);
        }

        internal static object adab()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602052, 32);
        }

        internal static object adac()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602084, 32);
        }

        internal static object adad()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602116, 32);
        }

        internal static object adae()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602148, 32);
        }

        internal static object adaf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602180, 32);
        }

        internal static object adag()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602212, 32);
        }

        internal static object adah()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602244, 32);
        }

        internal static object adai()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602276, 32);
        }

        internal static object adaj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602308, 32);
        }

        internal static object adak()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602340, 32);
        }

        internal static object adal()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602372, 32);
        }

        internal static object adam()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602404, 32);
        }

        internal static object adan()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602436, 32);
        }

        internal static object adao()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602468, 32);
        }

        internal static object adap()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602500, 32);
        }

        internal static object adaq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602532, 32);
        }

        internal static object adar()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602564, 32);
        }

        internal static object adas()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602596, 32);
        }

        internal static object adat()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602628, 32);
        }

        internal static object adau()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602660, 32);
        }

        internal static object adav()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602692, 32);
        }

        internal static object adaw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602724, 32);
        }

        internal static object adax()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602756, 32);
        }

        internal static object aday()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602788, 32);
        }

        internal static object adaz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602820, 32);
        }

        internal static object adba()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602852, 32);
        }

        internal static object adbb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602884, 32);
        }

        internal static object adbc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602916, 32);
        }

        internal static object adbd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602948, 32);
        }

        internal static object adbe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 602980, 32);
        }

        internal static object adbf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603012, 32);
        }

        internal static object adbg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603044, 32);
        }

        internal static object adbh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603076, 32);
        }

        internal static object adbi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603108, 32);
        }

        internal static object adbj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603140, 32);
        }

        internal static object adbk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603172, 32);
        }

        internal static object adbl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603204, 32);
        }

        internal static object adbm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603236, 32);
        }

        internal static object adbn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603268, 32);
        }

        internal static object adbo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603300, 32);
        }

        internal static object adbp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603332, 32);
        }

        internal static object adbq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603364, 32);
        }

        internal static object adbr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603396, 32);
        }

        internal static object adbs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603428, 32);
        }

        internal static object adbt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603460, 32);
        }

        internal static object adbu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603492, 32);
        }

        internal static object adbv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603524, 32);
        }

        internal static object adbw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603556, 32);
        }

        internal static object adbx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603588, 32);
        }

        internal static object adby()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603620, 32);
        }

        internal static object adbz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603652, 32);
        }

        internal static object adca()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603684, 32);
        }

        internal static object adcb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603716, 32);
        }

        internal static object adcc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603748, 32);
        }

        internal static object adcd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603780, 32);
        }

        internal static object adce()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603812, 32);
        }

        internal static object adcf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603844, 32);
        }

        internal static object adcg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603876, 32);
        }

        internal static object adch()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603908, 32);
        }

        internal static object adci()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603940, 32);
        }

        internal static object adcj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 603972, 32);
        }

        internal static object adck()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604004, 32);
        }

        internal static object adcl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604036, 32);
        }

        internal static object adcm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604068, 32);
        }

        internal static object adcn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604100, 32);
        }

        internal static object adco()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604132, 32);
        }

        internal static object adcp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604164, 32);
        }

        internal static object adcq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604196, 32);
        }

        internal static object adcr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604228, 32);
        }

        internal static object adcs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604260, 32);
        }

        internal static object adct()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604292, 32);
        }

        internal static object adcu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604324, 32);
        }

        internal static object adcv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604356, 32);
        }

        internal static object adcw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604388, 32);
        }

        internal static object adcx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604420, 32);
        }

        internal static object adcy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604452, 32);
        }

        internal static object adcz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604484, 32);
        }

        internal static object adda()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604516, 32);
        }

        internal static object addb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604548, 32);
        }

        internal static object addc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604580, 32);
        }

        internal static object addd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604612, 32);
        }

        internal static object adde()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604644, 32);
        }

        internal static object addf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604676, 32);
        }

        internal static object addg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604708, 32);
        }

        internal static object addh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604740, 32);
        }

        internal static object addi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604772, 32);
        }

        internal static object addj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604804, 32);
        }

        internal static object addk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604836, 32);
        }

        internal static object addl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604868, 32);
        }

        internal static object addm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604900, 32);
        }

        internal static object addn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604932, 32);
        }

        internal static object addo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604964, 32);
        }

        internal static object addp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 604996, 32);
        }

        internal static object addq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605028, 32);
        }

        internal static object addr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605060, 32);
        }

        internal static object adds()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605092, 32);
        }

        internal static object addt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605124, 32);
        }

        internal static object addu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605156, 32);
        }

        internal static object addv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605188, 32);
        }

        internal static object addw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605220, 32);
        }

        internal static object addx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605252, 32);
        }

        internal static object addy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605284, 32);
        }

        internal static object addz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605316, 32);
        }

        internal static object adea()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605348, 32);
        }

        internal static object adeb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605380, 32);
        }

        internal static object adec()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605412, 32);
        }

        internal static object aded()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605444, 32);
        }

        internal static object adee()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605476, 32);
        }

        internal static object adef()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605508, 32);
        }

        internal static object adeg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605540, 32);
        }

        internal static object adeh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605572, 32);
        }

        internal static object adei()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605604, 32);
        }

        internal static object adej()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605636, 32);
        }

        internal static object adek()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605668, 32);
        }

        internal static object adel()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605700, 32);
        }

        internal static object adem()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605732, 32);
        }

        internal static object aden()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605764, 32);
        }

        internal static object adeo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605796, 32);
        }

        internal static object adep()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605828, 32);
        }

        internal static object adeq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605860, 32);
        }

        internal static object ader()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605892, 32);
        }

        internal static object ades()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605924, 32);
        }

        internal static object adet()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605956, 32);
        }

        internal static object adeu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 605988, 32);
        }

        internal static object adev()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606020, 32);
        }

        internal static object adew()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606052, 32);
        }

        internal static object adex()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606084, 32);
        }

        internal static object adey()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606116, 32);
        }

        internal static object adez()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606148, 32);
        }

        internal static object adfa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606180, 32);
        }

        internal static object adfb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606212, 32);
        }

        internal static object adfc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606244, 32);
        }

        internal static object adfd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606276, 32);
        }

        internal static object adfe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606308, 32);
        }

        internal static object adff()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606340, 32);
        }

        internal static object adfg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606372, 32);
        }

        internal static object adfh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606404, 32);
        }

        internal static object adfi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606436, 32);
        }

        internal static object adfj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606468, 32);
        }

        internal static object adfk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606500, 32);
        }

        internal static object adfl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606532, 32);
        }

        internal static object adfm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606564, 32);
        }

        internal static object adfn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606596, 32);
        }

        internal static object adfo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606628, 32);
        }

        internal static object adfp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606660, 32);
        }

        internal static object adfq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606692, 32);
        }

        internal static object adfr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606724, 32);
        }

        internal static object adfs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606756, 32);
        }

        internal static object adft()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606788, 32);
        }

        internal static object adfu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606820, 32);
        }

        internal static object adfv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606852, 32);
        }

        internal static object adfw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606884, 32);
        }

        internal static object adfx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606916, 32);
        }

        internal static object adfy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606948, 32);
        }

        internal static object adfz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 606980, 32);
        }

        internal static object adga()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607012, 32);
        }

        internal static object adgb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607044, 32);
        }

        internal static object adgc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607076, 32);
        }

        internal static object adgd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607108, 32);
        }

        internal static object adge()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607140, 32);
        }

        internal static object adgf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607172, 32);
        }

        internal static object adgo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607204, 32);
        }

        internal static object adgv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607236, 32);
        }

        internal static object adhu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607268, 32);
        }

        internal static object adhy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607300, 32);
        }

        internal static object adie()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607332, 32);
        }

        internal static object adif()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607364, 32);
        }

        internal static object adig()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607396, 32);
        }

        internal static object adih()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607428, 32);
        }

        internal static object adii()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607460, 32);
        }

        internal static object adij()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607492, 32);
        }

        internal static object adik()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607524, 32);
        }

        internal static object adil()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607556, 32);
        }

        internal static object adim()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607588, 32);
        }

        internal static object adin()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607620, 32);
        }

        internal static object adio()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607652, 32);
        }

        internal static object adip()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607684, 32);
        }

        internal static string adjb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607716, 32);
        }

        internal static string adjc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607748, 32);
        }

        internal static string adjd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607780, 32);
        }

        internal static string adje()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607812, 32);
        }

        internal static string adjf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607844, 32);
        }

        internal static string adjg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607876, 32);
        }

        internal static object adji()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607908, 32);
        }

        internal static string adjj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607940, 32);
        }

        internal static string adjm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 607972, 32);
        }

        internal static object adjn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608004, 32);
        }

        internal static object adjo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608036, 32);
        }

        internal static object adjp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608068, 32);
        }

        internal static object adjq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608100, 32);
        }

        internal static object adjr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608132, 32);
        }

        internal static string adjs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608164, 32);
        }

        internal static object adjt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608196, 32);
        }

        internal static string adju()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608228, 32);
        }

        internal static object adka()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608260, 32);
        }

        internal static string adko()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608292, 32);
        }

        internal static string adkp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608324, 32);
        }

        internal static object adnd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608356, 32);
        }

        internal static object adne()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608388, 32);
        }

        internal static string adnf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608420, 32);
        }

        internal static string adng()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608452, 32);
        }

        internal static string adnh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608484, 32);
        }

        internal static string adni()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608516, 32);
        }

        internal static string adnj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608548, 32);
        }

        internal static string adnk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608580, 32);
        }

        internal static string adnr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608612, 32);
        }

        internal static string adns()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608644, 32);
        }

        internal static string adnt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608676, 32);
        }

        internal static string adnu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608708, 32);
        }

        internal static string adnv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608740, 32);
        }

        internal static string adpb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608772, 32);
        }

        internal static string adpc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608804, 32);
        }

        internal static string adpd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608836, 32);
        }

        internal static string adpe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608868, 32);
        }

        internal static string adpf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608900, 32);
        }

        internal static string adpg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608932, 32);
        }

        internal static string adph()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608964, 32);
        }

        internal static object adpi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 608996, 32);
        }

        internal static string adpj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609028, 32);
        }

        internal static string adpk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609060, 32);
        }

        internal static string adpl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609092, 32);
        }

        internal static string adpm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609124, 32);
        }

        internal static string adpn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609156, 32);
        }

        internal static string adpo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609188, 32);
        }

        internal static string adpp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609220, 32);
        }

        internal static object adpq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609252, 32);
        }

        internal static object adpr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609284, 32);
        }

        internal static object adps()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609316, 32);
        }

        internal static object adpt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609348, 32);
        }

        internal static object adpu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609380, 32);
        }

        internal static string adpv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609412, 32);
        }

        internal static string adpw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609444, 32);
        }

        internal static object adpx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609476, 32);
        }

        internal static string adpy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609508, 32);
        }

        internal static string adqc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609540, 32);
        }

        internal static object adqd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609572, 32);
        }

        internal static string adqe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609604, 32);
        }

        internal static string adqf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609636, 32);
        }

        internal static object adqg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609668, 32);
        }

        internal static string adqh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609700, 32);
        }

        internal static object adqi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609732, 32);
        }

        internal static string adqj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609764, 32);
        }

        internal static string adqk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609796, 32);
        }

        internal static string adql()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609828, 32);
        }

        internal static string adqm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609860, 32);
        }

        internal static string adqn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609892, 32);
        }

        internal static object adqo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609924, 32);
        }

        internal static string adqp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609956, 32);
        }

        internal static object adsg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 609988, 32);
        }

        internal static string adsh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610020, 32);
        }

        internal static object adsi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610052, 32);
        }

        internal static string adsj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610084, 32);
        }

        internal static string adsk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610116, 32);
        }

        internal static string adsl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610148, 32);
        }

        internal static string adsm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610180, 32);
        }

        internal static object adtb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610212, 32);
        }

        internal static object adtg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610244, 32);
        }

        internal static object adth()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610276, 32);
        }

        internal static object adti()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610308, 32);
        }

        internal static object adtv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610340, 32);
        }

        internal static object aduu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610372, 32);
        }

        internal static object aduv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610404, 32);
        }

        internal static object aduw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610436, 32);
        }

        internal static object adux()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610468, 32);
        }

        internal static object aduy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610500, 32);
        }

        internal static object aduz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610532, 32);
        }

        internal static object adva()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610564, 32);
        }

        internal static object advb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610596, 32);
        }

        internal static object advc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610628, 32);
        }

        internal static object advd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610660, 32);
        }

        internal static object adve()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610692, 32);
        }

        internal static object advf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610724, 32);
        }

        internal static object advg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610756, 32);
        }

        internal static object advh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610788, 32);
        }

        internal static object advi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610820, 32);
        }

        internal static object advj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610852, 32);
        }

        internal static object advk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610884, 32);
        }

        internal static object advl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610916, 32);
        }

        internal static object advm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610948, 32);
        }

        internal static object advn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 610980, 32);
        }

        internal static object advo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611012, 32);
        }

        internal static object advp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611044, 32);
        }

        internal static object advq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611076, 32);
        }

        internal static object advr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611108, 32);
        }

        internal static object advs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611140, 32);
        }

        internal static object advt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611172, 32);
        }

        internal static object advu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611204, 32);
        }

        internal static object advv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611236, 32);
        }

        internal static object advw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611268, 32);
        }

        internal static object advx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611300, 32);
        }

        internal static object advy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611332, 32);
        }

        internal static string advz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611364, 32);
        }

        internal static string adwa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611396, 32);
        }

        internal static string adwb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611428, 32);
        }

        internal static string adwc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611460, 32);
        }

        internal static object adwd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611492, 32);
        }

        internal static object adwe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611524, 32);
        }

        internal static object adwf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611556, 32);
        }

        internal static object adzn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611588, 32);
        }

        internal static object adzo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611620, 32);
        }

        internal static object aear()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611652, 32);
        }

        internal static object aeas()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611684, 32);
        }

        internal static object aeat()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611716, 32);
        }

        internal static object aeav()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611748, 32);
        }

        internal static object aeeu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611780, 32);
        }

        internal static object afua()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611812, 32);
        }

        internal static object aixa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611844, 32);
        }

        internal static object akek()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611876, 32);
        }

        internal static object akem()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611908, 32);
        }

        internal static object alii()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611940, 32);
        }

        internal static object ammp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 611972, 32);
        }

        internal static object ammx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612004, 32);
        }

        internal static object amod()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612036, 32);
        }

        internal static object aoei()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612068, 32);
        }

        internal static object aoej()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612100, 32);
        }

        internal static object aqyq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612132, 32);
        }

        internal static object arlo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612164, 32);
        }

        internal static object arzs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612196, 32);
        }

        internal static object asva()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612228, 32);
        }

        internal static object atyk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612260, 32);
        }

        internal static object auqr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612292, 32);
        }

        internal static object aust()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612324, 32);
        }

        internal static object ausu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612356, 32);
        }

        internal static object awjh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612388, 32);
        }

        internal static object awji()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612420, 32);
        }

        internal static object awjl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612452, 32);
        }

        internal static object awtj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612484, 32);
        }

        internal static object awtk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612516, 32);
        }

        internal static object awtl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612548, 32);
        }

        internal static object awtm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612580, 32);
        }

        internal static object awuz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612612, 32);
        }

        internal static object awva()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612644, 32);
        }

        internal static object awvb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612676, 32);
        }

        internal static object awvc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612708, 32);
        }

        internal static object awvg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612740, 32);
        }

        internal static object awvh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612772, 32);
        }

        internal static object awvn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612804, 32);
        }

        internal static object awvo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612836, 32);
        }

        internal static object awvp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612868, 32);
        }

        internal static object awvq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612900, 32);
        }

        internal static object awvr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612932, 32);
        }

        internal static object awvs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612964, 32);
        }

        internal static object awvt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 612996, 32);
        }

        internal static object awvu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613028, 32);
        }

        internal static object bakk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613060, 32);
        }

        internal static object bakl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613092, 32);
        }

        internal static object bakm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613124, 32);
        }

        internal static object bakn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613156, 32);
        }

        internal static object bako()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613188, 32);
        }

        internal static object bakp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613220, 32);
        }

        internal static object bakq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613252, 32);
        }

        internal static object bakr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613284, 32);
        }

        internal static object baks()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613316, 32);
        }

        internal static object bakt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613348, 32);
        }

        internal static object baku()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613380, 32);
        }

        internal static object bakv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613412, 32);
        }

        internal static object bakw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613444, 32);
        }

        internal static object bakx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613476, 32);
        }

        internal static object baky()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613508, 32);
        }

        internal static object bakz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613540, 32);
        }

        internal static object bala()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613572, 32);
        }

        internal static object balb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613604, 32);
        }

        internal static object balc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613636, 32);
        }

        internal static object bald()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613668, 32);
        }

        internal static object bale()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613700, 32);
        }

        internal static object balf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613732, 32);
        }

        internal static object balg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613764, 32);
        }

        internal static object balh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613796, 32);
        }

        internal static object bali()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613828, 32);
        }

        internal static object balj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613860, 32);
        }

        internal static object balk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613892, 32);
        }

        internal static object ball()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613924, 32);
        }

        internal static object balm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613956, 32);
        }

        internal static object baln()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 613988, 32);
        }

        internal static object balo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614020, 32);
        }

        internal static object balp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614052, 32);
        }

        internal static object balq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614084, 32);
        }

        internal static object balr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614116, 32);
        }

        internal static object bals()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614148, 32);
        }

        internal static object balt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614180, 32);
        }

        internal static object balu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614212, 32);
        }

        internal static object balv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614244, 32);
        }

        internal static object balw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614276, 32);
        }

        internal static object balx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614308, 32);
        }

        internal static object baly()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614340, 32);
        }

        internal static object balz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614372, 32);
        }

        internal static object bama()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614404, 32);
        }

        internal static object bamb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614436, 32);
        }

        internal static object bamc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614468, 32);
        }

        internal static object bamd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614500, 32);
        }

        internal static object bame()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614532, 32);
        }

        internal static object bamf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614564, 32);
        }

        internal static object bamg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614596, 32);
        }

        internal static object bamh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614628, 32);
        }

        internal static object bami()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614660, 32);
        }

        internal static object bamj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614692, 32);
        }

        internal static object bamk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614724, 32);
        }

        internal static object baml()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614756, 32);
        }

        internal static object bamm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614788, 32);
        }

        internal static object bamn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614820, 32);
        }

        internal static object bamo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614852, 32);
        }

        internal static object bamp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614884, 32);
        }

        internal static object bamq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614916, 32);
        }

        internal static object bamr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614948, 32);
        }

        internal static object bams()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 614980, 32);
        }

        internal static object bamt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615012, 32);
        }

        internal static object bamu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615044, 32);
        }

        internal static object bamv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615076, 32);
        }

        internal static object bamw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615108, 32);
        }

        internal static object bamx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615140, 32);
        }

        internal static object bamy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615172, 32);
        }

        internal static object bamz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615204, 32);
        }

        internal static object bana()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615236, 32);
        }

        internal static object banb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615268, 32);
        }

        internal static object banc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615300, 32);
        }

        internal static object band()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615332, 32);
        }

        internal static object bane()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615364, 32);
        }

        internal static object banf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615396, 32);
        }

        internal static object bang()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615428, 32);
        }

        internal static object banh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615460, 32);
        }

        internal static object bani()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615492, 32);
        }

        internal static object banj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615524, 32);
        }

        internal static object bank()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615556, 32);
        }

        internal static object banl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615588, 32);
        }

        internal static object banm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615620, 32);
        }

        internal static object bann()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615652, 32);
        }

        internal static object bano()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615684, 32);
        }

        internal static object banp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615716, 32);
        }

        internal static object banq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615748, 32);
        }

        internal static object banr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615780, 32);
        }

        internal static object bans()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615812, 32);
        }

        internal static object bant()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615844, 32);
        }

        internal static object banu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615876, 32);
        }

        internal static object banv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615908, 32);
        }

        internal static object banw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615940, 32);
        }

        internal static object banx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 615972, 32);
        }

        internal static object bany()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616004, 32);
        }

        internal static object banz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616036, 32);
        }

        internal static object baoa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616068, 32);
        }

        internal static object baob()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616100, 32);
        }

        internal static object baoc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616132, 32);
        }

        internal static object baod()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616164, 32);
        }

        internal static object baoe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616196, 32);
        }

        internal static object baof()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616228, 32);
        }

        internal static object baog()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616260, 32);
        }

        internal static object baoh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616292, 32);
        }

        internal static object baoi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616324, 32);
        }

        internal static object baoj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616356, 32);
        }

        internal static object baok()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616388, 32);
        }

        internal static object baol()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616420, 32);
        }

        internal static object baom()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616452, 32);
        }

        internal static object baon()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616484, 32);
        }

        internal static object baoo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616516, 32);
        }

        internal static object baop()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616548, 32);
        }

        internal static object baoq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616580, 32);
        }

        internal static object baor()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616612, 32);
        }

        internal static object baos()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616644, 32);
        }

        internal static object baot()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616676, 32);
        }

        internal static object baou()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616708, 32);
        }

        internal static object baov()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616740, 32);
        }

        internal static object baow()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616772, 32);
        }

        internal static object baox()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616804, 32);
        }

        internal static object baoy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616836, 32);
        }

        internal static object baoz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616868, 32);
        }

        internal static object bapa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616900, 32);
        }

        internal static object bapb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616932, 32);
        }

        internal static object bapc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616964, 32);
        }

        internal static object bapd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 616996, 32);
        }

        internal static object bape()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617028, 32);
        }

        internal static object bapf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617060, 32);
        }

        internal static object bapg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617092, 32);
        }

        internal static object baph()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617124, 32);
        }

        internal static object bapi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617156, 32);
        }

        internal static object bapj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617188, 32);
        }

        internal static object bapk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617220, 32);
        }

        internal static object bapl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617252, 32);
        }

        internal static object bapm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617284, 32);
        }

        internal static object bapn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617316, 32);
        }

        internal static object bapo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617348, 32);
        }

        internal static object bapp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617380, 32);
        }

        internal static object bapq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617412, 32);
        }

        internal static object bapr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617444, 32);
        }

        internal static object baps()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617476, 32);
        }

        internal static object bapt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617508, 32);
        }

        internal static object bapu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617540, 32);
        }

        internal static object bapv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617572, 32);
        }

        internal static object bapw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617604, 32);
        }

        internal static object bapx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617636, 32);
        }

        internal static object bapy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617668, 32);
        }

        internal static object bapz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617700, 32);
        }

        internal static object baqa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617732, 32);
        }

        internal static object baqb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617764, 32);
        }

        internal static object baqc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617796, 32);
        }

        internal static object baqd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617828, 32);
        }

        internal static object baqe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617860, 32);
        }

        internal static object baqf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617892, 32);
        }

        internal static object baqg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617924, 32);
        }

        internal static object baqh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617956, 32);
        }

        internal static object baqi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 617988, 32);
        }

        internal static object baqj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618020, 32);
        }

        internal static object baqk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618052, 32);
        }

        internal static object baql()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618084, 32);
        }

        internal static object baqm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618116, 32);
        }

        internal static object baqn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618148, 32);
        }

        internal static object baqo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618180, 32);
        }

        internal static object baqp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618212, 32);
        }

        internal static object baqq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618244, 32);
        }

        internal static object baqr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618276, 32);
        }

        internal static object baqs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618308, 32);
        }

        internal static object baqt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618340, 32);
        }

        internal static object baqu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618372, 32);
        }

        internal static object baqv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618404, 32);
        }

        internal static object baqw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618436, 32);
        }

        internal static object baqx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618468, 32);
        }

        internal static object baqy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618500, 32);
        }

        internal static object baqz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618532, 32);
        }

        internal static object bara()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618564, 32);
        }

        internal static object barb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618596, 32);
        }

        internal static object barc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618628, 32);
        }

        internal static object bard()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618660, 32);
        }

        internal static object bare()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618692, 32);
        }

        internal static object barf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618724, 32);
        }

        internal static object barg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618756, 32);
        }

        internal static object barh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618788, 32);
        }

        internal static object bari()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618820, 32);
        }

        internal static object barj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618852, 32);
        }

        internal static object bark()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618884, 32);
        }

        internal static object barl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618916, 32);
        }

        internal static object barm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618948, 32);
        }

        internal static object barn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 618980, 32);
        }

        internal static object baro()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619012, 32);
        }

        internal static object barp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619044, 32);
        }

        internal static object barq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619076, 32);
        }

        internal static object barr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619108, 32);
        }

        internal static object bars()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619140, 32);
        }

        internal static object bart()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619172, 32);
        }

        internal static object baru()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619204, 32);
        }

        internal static object barv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619236, 32);
        }

        internal static object barw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619268, 32);
        }

        internal static object barx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619300, 32);
        }

        internal static object bary()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619332, 32);
        }

        internal static object barz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619364, 32);
        }

        internal static object basa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619396, 32);
        }

        internal static object basb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619428, 32);
        }

        internal static object basc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619460, 32);
        }

        internal static object basd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619492, 32);
        }

        internal static object basf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619524, 32);
        }

        internal static object basg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619556, 32);
        }

        internal static object bash()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619588, 32);
        }

        internal static object basi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619620, 32);
        }

        internal static object basj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619652, 32);
        }

        internal static object bask()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619684, 32);
        }

        internal static object basl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619716, 32);
        }

        internal static object basm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619748, 32);
        }

        internal static object basn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619780, 32);
        }

        internal static object baso()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619812, 32);
        }

        internal static object basp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619844, 32);
        }

        internal static object basq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619876, 32);
        }

        internal static object basr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619908, 32);
        }

        internal static object bass()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619940, 32);
        }

        internal static object bast()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 619972, 32);
        }

        internal static object basu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620004, 32);
        }

        internal static object basv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620036, 32);
        }

        internal static object basw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620068, 32);
        }

        internal static object basx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620100, 32);
        }

        internal static object basy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620132, 32);
        }

        internal static object basz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620164, 32);
        }

        internal static object bata()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620196, 32);
        }

        internal static object batb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620228, 32);
        }

        internal static object batc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620260, 32);
        }

        internal static object batd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620292, 32);
        }

        internal static object bate()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620324, 32);
        }

        internal static object batf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620356, 32);
        }

        internal static object batg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620388, 32);
        }

        internal static object bath()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620420, 32);
        }

        internal static object bati()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620452, 32);
        }

        internal static object batj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620484, 32);
        }

        internal static object batk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620516, 32);
        }

        internal static object batl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620548, 32);
        }

        internal static object batm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620580, 32);
        }

        internal static object batn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620612, 32);
        }

        internal static object bato()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620644, 32);
        }

        internal static object batp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620676, 32);
        }

        internal static object batq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620708, 32);
        }

        internal static object batr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620740, 32);
        }

        internal static object bats()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620772, 32);
        }

        internal static object batt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620804, 32);
        }

        internal static object batu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620836, 32);
        }

        internal static object batv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620868, 32);
        }

        internal static object batw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620900, 32);
        }

        internal static object batx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620932, 32);
        }

        internal static object baty()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620964, 32);
        }

        internal static object batz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 620996, 32);
        }

        internal static object baua()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621028, 32);
        }

        internal static object baub()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621060, 32);
        }

        internal static object bauc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621092, 32);
        }

        internal static object baud()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621124, 32);
        }

        internal static object baue()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621156, 32);
        }

        internal static object bauf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621188, 32);
        }

        internal static object baug()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621220, 32);
        }

        internal static object bauh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621252, 32);
        }

        internal static object baui()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621284, 32);
        }

        internal static object bauj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621316, 32);
        }

        internal static object bauk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621348, 32);
        }

        internal static object baul()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621380, 32);
        }

        internal static object baum()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621412, 32);
        }

        internal static object baun()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621444, 32);
        }

        internal static object bauo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621476, 32);
        }

        internal static object baup()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621508, 32);
        }

        internal static object bauq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621540, 32);
        }

        internal static object baur()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621572, 32);
        }

        internal static object baus()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621604, 32);
        }

        internal static object baut()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621636, 32);
        }

        internal static object bauu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621668, 32);
        }

        internal static object bauv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621700, 32);
        }

        internal static object bauw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621732, 32);
        }

        internal static object baux()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621764, 32);
        }

        internal static object bauy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621796, 32);
        }

        internal static object bauz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621828, 32);
        }

        internal static object bava()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621860, 32);
        }

        internal static object bavb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621892, 32);
        }

        internal static object bavc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621924, 32);
        }

        internal static object bavd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621956, 32);
        }

        internal static object bave()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 621988, 32);
        }

        internal static object bavf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622020, 32);
        }

        internal static object bavg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622052, 32);
        }

        internal static object bavh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622084, 32);
        }

        internal static object bavi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622116, 32);
        }

        internal static object bavj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622148, 32);
        }

        internal static object bavk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622180, 32);
        }

        internal static object bavl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622212, 32);
        }

        internal static object bavm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622244, 32);
        }

        internal static object bavn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622276, 32);
        }

        internal static object bavo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622308, 32);
        }

        internal static object bavp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622340, 32);
        }

        internal static object bavq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622372, 32);
        }

        internal static object bavr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622404, 32);
        }

        internal static object bavs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622436, 32);
        }

        internal static object bavt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622468, 32);
        }

        internal static object bavu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622500, 32);
        }

        internal static object bavv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622532, 32);
        }

        internal static object bavw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622564, 32);
        }

        internal static object bavx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622596, 32);
        }

        internal static object bavy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622628, 32);
        }

        internal static object bavz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622660, 32);
        }

        internal static object bawa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622692, 32);
        }

        internal static object bawb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622724, 32);
        }

        internal static object bawc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622756, 32);
        }

        internal static object bawd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622788, 32);
        }

        internal static object bawe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622820, 32);
        }

        internal static object bawf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622852, 32);
        }

        internal static object bawg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622884, 32);
        }

        internal static object bawh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622916, 32);
        }

        internal static object bawi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622948, 32);
        }

        internal static object bawj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 622980, 32);
        }

        internal static object bawk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623012, 32);
        }

        internal static object bawl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623044, 32);
        }

        internal static object bawm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623076, 32);
        }

        internal static object bawn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623108, 32);
        }

        internal static object bawo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623140, 32);
        }

        internal static object bawp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623172, 32);
        }

        internal static object bawq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623204, 32);
        }

        internal static object bawr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623236, 32);
        }

        internal static object baws()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623268, 32);
        }

        internal static object bawt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623300, 32);
        }

        internal static object bawu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623332, 32);
        }

        internal static object bawv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623364, 32);
        }

        internal static object baww()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623396, 32);
        }

        internal static object bawx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623428, 32);
        }

        internal static object bawy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623460, 32);
        }

        internal static object bawz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623492, 32);
        }

        internal static object baxa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623524, 32);
        }

        internal static object baxb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623556, 32);
        }

        internal static object baxc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623588, 32);
        }

        internal static object baxd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623620, 32);
        }

        internal static object baxe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623652, 32);
        }

        internal static object baxf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623684, 32);
        }

        internal static object baxg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623716, 32);
        }

        internal static object baxh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623748, 32);
        }

        internal static object bzaa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623780, 32);
        }

        internal static object bzac()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623844, 32);
        }

        internal static object bzae()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623908, 32);
        }

        internal static object bzaf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 623940, 32);
        }

        internal static object bzbg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 624804, 32);
        }

        internal static object bzbh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 624836, 32);
        }

        internal static object bzbm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 624996, 32);
        }

        internal static object bzbn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 625028, 32);
        }

        internal static object bzbo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 625060, 32);
        }

        internal static object bzbp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 625092, 32);
        }

        internal static object bzbq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 625124, 32);
        }

        internal static object bzbr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 625156, 32);
        }

        internal static object bzbs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 625188, 32);
        }

        internal static object bzby()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 625380, 32);
        }

        internal static object bzbz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 625412, 32);
        }

        internal static object bzcb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 625476, 32);
        }

        internal static object bzcc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 625508, 32);
        }

        internal static object bzcj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 625732, 32);
        }

        internal static object bzck()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 625764, 32);
        }

        internal static object bzcw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626148, 32);
        }

        internal static object bzcx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626180, 32);
        }

        internal static object bzcy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626212, 32);
        }

        internal static object bzcz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626244, 32);
        }

        internal static object bzda()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626276, 32);
        }

        internal static object bzdb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626308, 32);
        }

        internal static object bzdc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626340, 32);
        }

        internal static object bzdd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626372, 32);
        }

        internal static object bzde()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626404, 32);
        }

        internal static object bzdf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626436, 32);
        }

        internal static object bzdg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626468, 32);
        }

        internal static object bzdh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626500, 32);
        }

        internal static object bzdi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626532, 32);
        }

        internal static object bzdj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626564, 32);
        }

        internal static object bzdk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626596, 32);
        }

        internal static object bzdl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626628, 32);
        }

        internal static object bzdm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626660, 32);
        }

        internal static object bzdn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626692, 32);
        }

        internal static object bzdo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626724, 32);
        }

        internal static object bzdp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626756, 32);
        }

        internal static object bzdq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626788, 32);
        }

        internal static object bzdr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626820, 32);
        }

        internal static object bzds()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626852, 32);
        }

        internal static object bzdt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626884, 32);
        }

        internal static object bzdu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626916, 32);
        }

        internal static object bzdv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 626948, 32);
        }

        internal static object bzea()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627108, 32);
        }

        internal static object bzeb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627140, 32);
        }

        internal static object bzec()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627172, 32);
        }

        internal static object bzed()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627204, 32);
        }

        internal static object bzee()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627236, 32);
        }

        internal static object bzef()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627268, 32);
        }

        internal static object bzeg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627300, 32);
        }

        internal static object bzeh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627332, 32);
        }

        internal static object bzei()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627364, 32);
        }

        internal static object bzej()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627396, 32);
        }

        internal static object bzek()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627428, 32);
        }

        internal static object bzel()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627460, 32);
        }

        internal static object bzem()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627492, 32);
        }

        internal static object bzen()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627524, 32);
        }

        internal static object bzeo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627556, 32);
        }

        internal static object bzet()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627716, 32);
        }

        internal static object bzeu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 627748, 32);
        }

        internal static object bzfc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628004, 32);
        }

        internal static object bzfd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628036, 32);
        }

        internal static object bzfe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628068, 32);
        }

        internal static object bzff()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628100, 32);
        }

        internal static object bzfg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628132, 32);
        }

        internal static object bzfh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628164, 32);
        }

        internal static object bzfi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628196, 32);
        }

        internal static object bzfj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628228, 32);
        }

        internal static object bzfr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628484, 32);
        }

        internal static object bzfs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628516, 32);
        }

        internal static object bzft()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628548, 32);
        }

        internal static object bzfu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628580, 32);
        }

        internal static object bzfv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628612, 32);
        }

        internal static object bzfw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628644, 32);
        }

        internal static object bzfx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628676, 32);
        }

        internal static object bzfy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628708, 32);
        }

        internal static object bzfz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628740, 32);
        }

        internal static object bzga()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628772, 32);
        }

        internal static object bzgb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628804, 32);
        }

        internal static object bzgc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628836, 32);
        }

        internal static object bzgd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628868, 32);
        }

        internal static object bzge()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628900, 32);
        }

        internal static object bzgf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628932, 32);
        }

        internal static object bzgg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628964, 32);
        }

        internal static object bzgh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 628996, 32);
        }

        internal static object bzgi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629028, 32);
        }

        internal static object bzgj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629060, 32);
        }

        internal static object bzgk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629092, 32);
        }

        internal static object bzgl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629124, 32);
        }

        internal static object bzgm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629156, 32);
        }

        internal static object bzgn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629188, 32);
        }

        internal static object bzgo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629220, 32);
        }

        internal static object bzgp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629252, 32);
        }

        internal static object bzgq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629284, 32);
        }

        internal static object bzgr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629316, 32);
        }

        internal static object bzgs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629348, 32);
        }

        internal static object bzgt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629380, 32);
        }

        internal static object bzgu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629412, 32);
        }

        internal static object bzgv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629444, 32);
        }

        internal static object bzgw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629476, 32);
        }

        internal static object bzgx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629508, 32);
        }

        internal static object bzgy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629540, 32);
        }

        internal static object bzgz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629572, 32);
        }

        internal static object bzha()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629604, 32);
        }

        internal static object bzhb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629636, 32);
        }

        internal static object bzhc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629668, 32);
        }

        internal static object bzhd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629700, 32);
        }

        internal static object bzhe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629732, 32);
        }

        internal static object bzhf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629764, 32);
        }

        internal static object bzhg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629796, 32);
        }

        internal static object bzhh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629828, 32);
        }

        internal static object bzhi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629860, 32);
        }

        internal static object bzhj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629892, 32);
        }

        internal static object bzhk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629924, 32);
        }

        internal static object bzhl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629956, 32);
        }

        internal static object bzhm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 629988, 32);
        }

        internal static string xmk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630020, 32);
        }

        internal static string xmq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630052, 32);
        }

        internal static string xpw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630084, 32);
        }

        internal static string xpx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630116, 32);
        }

        internal static string xtr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630148, 32);
        }

        internal static object xtt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630180, 32);
        }

        internal static string xua()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630212, 32);
        }

        internal static object xul()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630244, 32);
        }

        internal static string ycw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630276, 32);
        }

        internal static object ydb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630308, 32);
        }

        internal static string ydn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630340, 32);
        }

        internal static object yds()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630372, 32);
        }

        internal static string ydu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630404, 32);
        }

        internal static string ydw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630436, 32);
        }

        internal static string yex()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630468, 32);
        }

        internal static string yez()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630500, 32);
        }

        internal static string yfb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630532, 32);
        }

        internal static object yfg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630564, 32);
        }

        internal static string yha()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630596, 32);
        }

        internal static object yhb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630628, 32);
        }

        internal static object yhc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630660, 32);
        }

        internal static object yhd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630692, 32);
        }

        internal static object yhe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630724, 32);
        }

        internal static string yhf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630756, 32);
        }

        internal static string yhg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630788, 32);
        }

        internal static string yhh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630820, 32);
        }

        internal static string yhi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630852, 32);
        }

        internal static object yhj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630884, 32);
        }

        internal static object yhk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630916, 32);
        }

        internal static object yhl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630948, 32);
        }

        internal static string yhm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 630980, 32);
        }

        internal static string yhn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631012, 32);
        }

        internal static object yht()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631044, 32);
        }

        internal static object yhw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631076, 32);
        }

        internal static string yie()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631108, 32);
        }

        internal static string yif()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631140, 32);
        }

        internal static object yig()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631172, 32);
        }

        internal static object yih()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631204, 32);
        }

        internal static object yii()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631236, 32);
        }

        internal static object yij()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631268, 32);
        }

        internal static string yiw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631300, 32);
        }

        internal static string yjw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631332, 32);
        }

        internal static object ykf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631364, 32);
        }

        internal static object ykg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631396, 32);
        }

        internal static object ykh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631428, 32);
        }

        internal static object yki()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631460, 32);
        }

        internal static object ykn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631492, 32);
        }

        internal static object yko()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631524, 32);
        }

        internal static object ykp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631556, 32);
        }

        internal static object ykq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631588, 32);
        }

        internal static string yks()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631620, 32);
        }

        internal static string yku()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631652, 32);
        }

        internal static string ykw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631684, 32);
        }

        internal static string ykx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631716, 32);
        }

        internal static string yld()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631748, 32);
        }

        internal static string yle()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631780, 32);
        }

        internal static object ylg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631812, 32);
        }

        internal static string ylh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631844, 32);
        }

        internal static object yly()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631876, 32);
        }

        internal static string ymc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631908, 32);
        }

        internal static object ymf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631940, 32);
        }

        internal static object ymj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 631972, 32);
        }

        internal static string yml()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632004, 32);
        }

        internal static string ymm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632036, 32);
        }

        internal static string ymp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632068, 32);
        }

        internal static object yos()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632100, 32);
        }

        internal static object you()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632132, 32);
        }

        internal static string ypl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632164, 32);
        }

        internal static string ypo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632196, 32);
        }

        internal static string ypq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632228, 32);
        }

        internal static string ypr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632260, 32);
        }

        internal static string ypv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632292, 32);
        }

        internal static object ypw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632324, 32);
        }

        internal static object ypx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632356, 32);
        }

        internal static object ypz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632388, 32);
        }

        internal static string yqa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632420, 32);
        }

        internal static object yql()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632452, 32);
        }

        internal static string yqm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632484, 32);
        }

        internal static object yrr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632516, 32);
        }

        internal static object yrs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632548, 32);
        }

        internal static object yrt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632580, 32);
        }

        internal static string yry()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632612, 32);
        }

        internal static string ysl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632644, 32);
        }

        internal static string ysq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632676, 32);
        }

        internal static string ytg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632708, 32);
        }

        internal static object yth()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632740, 32);
        }

        internal static object yxb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632772, 32);
        }

        internal static object yxd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632804, 32);
        }

        internal static object yxp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632836, 32);
        }

        internal static object yxr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632868, 32);
        }

        internal static object yxx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632900, 32);
        }

        internal static object yxy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632932, 32);
        }

        internal static string yxz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632964, 32);
        }

        internal static string yya()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 632996, 32);
        }

        internal static object yyj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633028, 32);
        }

        internal static object yyl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633060, 32);
        }

        internal static object yyn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633092, 32);
        }

        internal static string yzd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633124, 32);
        }

        internal static object yzq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633156, 32);
        }

        internal static string zac()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633188, 32);
        }

        internal static string zae()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633220, 32);
        }

        internal static string zaf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633252, 32);
        }

        internal static object zag()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633284, 32);
        }

        internal static string zpq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633316, 32);
        }

        internal static string zps()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633348, 32);
        }

        internal static object zpu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633380, 32);
        }

        internal static object zpw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633412, 32);
        }

        internal static object zpy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633444, 32);
        }

        internal static string zqk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633476, 32);
        }

        internal static string zql()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633508, 32);
        }

        internal static string zqm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633540, 32);
        }

        internal static object zqq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633572, 32);
        }

        internal static object zqs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633604, 32);
        }

        internal static object zrf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633636, 32);
        }

        internal static object zsq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633668, 32);
        }

        internal static object zsx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633700, 32);
        }

        internal static object zuz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633732, 32);
        }

        internal static object zxn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633764, 32);
        }

        internal static object zxo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633796, 32);
        }

        internal static object zxp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633828, 32);
        }

        internal static object zxq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633860, 32);
        }

        internal static object zxr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633892, 32);
        }

        internal static object zxs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633924, 32);
        }

        internal static object zxt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633956, 32);
        }

        internal static object zxu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 633988, 32);
        }

        internal static object zxv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634020, 32);
        }

        internal static object zxw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634052, 32);
        }

        internal static object zxx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634084, 32);
        }

        internal static object zxy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634116, 32);
        }

        internal static object zxz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634148, 32);
        }

        internal static object zya()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634180, 32);
        }

        internal static object zyb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634212, 32);
        }

        internal static object zyc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634244, 32);
        }

        internal static object zyd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634276, 32);
        }

        internal static object zye()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634308, 32);
        }

        internal static object zyf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634340, 32);
        }

        internal static object zyg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634372, 32);
        }

        internal static object zyh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634404, 32);
        }

        internal static object zyi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634436, 32);
        }

        internal static object zyj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634468, 32);
        }

        internal static object zyk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634500, 32);
        }

        internal static object zyl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634532, 32);
        }

        internal static object zym()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634564, 32);
        }

        internal static object zyn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634596, 32);
        }

        internal static object zyo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634628, 32);
        }

        internal static object zyp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634660, 32);
        }

        internal static object zyq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634692, 32);
        }

        internal static object zyr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634724, 32);
        }

        internal static object zys()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634756, 32);
        }

        internal static object zyt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634788, 32);
        }

        internal static object zyu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634820, 32);
        }

        internal static object zyv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634852, 32);
        }

        internal static object zyw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634884, 32);
        }

        internal static object zyx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634916, 32);
        }

        internal static object zyy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634948, 32);
        }

        internal static object zyz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 634980, 32);
        }

        internal static object zza()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635012, 32);
        }

        internal static object zzb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635044, 32);
        }

        internal static object zzc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635076, 32);
        }

        internal static object zzd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635108, 32);
        }

        internal static object zze()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635140, 32);
        }

        internal static object zzf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635172, 32);
        }

        internal static object zzg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635204, 32);
        }

        internal static object zzh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635236, 32);
        }

        internal static object zzi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635268, 32);
        }

        internal static object zzj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635300, 32);
        }

        internal static object zzk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635332, 32);
        }

        internal static object zzl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635364, 32);
        }

        internal static object zzn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635396, 32);
        }

        internal static object zzo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635428, 32);
        }

        internal static string zzp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635460, 32);
        }

        internal static object zzq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635492, 32);
        }

        internal static object zzr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635524, 32);
        }

        internal static object zzs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635556, 32);
        }

        internal static object zzt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635588, 32);
        }

        internal static object zzu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635620, 32);
        }

        internal static object zzv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635652, 32);
        }

        internal static object zzw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635684, 32);
        }

        internal static object zzx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635716, 32);
        }

        internal static object zzy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635748, 32);
        }

        internal static object zzz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635780, 32);
        }

        internal static object aahg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635812, 32);
        }

        internal static string aaho()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635844, 32);
        }

        internal static object aaij()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635876, 32);
        }

        internal static object abcx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635908, 32);
        }

        internal static object abcy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635940, 32);
        }

        internal static object ablu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 635972, 32);
        }

        internal static object ablv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636004, 32);
        }

        internal static object ablw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636036, 32);
        }

        internal static object ablx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636068, 32);
        }

        internal static object ably()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636100, 32);
        }

        internal static object abmg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636132, 32);
        }

        internal static object abmh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636164, 32);
        }

        internal static object abmi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636196, 32);
        }

        internal static object abmm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636228, 32);
        }

        internal static object abmq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636260, 32);
        }

        internal static object abmr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636292, 32);
        }

        internal static object abms()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636324, 32);
        }

        internal static object abmt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636356, 32);
        }

        internal static object abmu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636388, 32);
        }

        internal static object abmv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636420, 32);
        }

        internal static object abmw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636452, 32);
        }

        internal static object abmx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636484, 32);
        }

        internal static object abne()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636516, 32);
        }

        internal static object abnf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636548, 32);
        }

        internal static object abng()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636580, 32);
        }

        internal static object abnh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636612, 32);
        }

        internal static object abni()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636644, 32);
        }

        internal static object abny()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636676, 32);
        }

        internal static object abod()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636708, 32);
        }

        internal static object abog()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636740, 32);
        }

        internal static object abok()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636772, 32);
        }

        internal static object abol()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636804, 32);
        }

        internal static object abon()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636836, 32);
        }

        internal static object acae()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636868, 32);
        }

        internal static object acaf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636900, 32);
        }

        internal static object acag()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636932, 32);
        }

        internal static object acan()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636964, 32);
        }

        internal static object acao()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 636996, 32);
        }

        internal static object acap()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637028, 32);
        }

        internal static object acaq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637060, 32);
        }

        internal static object acar()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637092, 32);
        }

        internal static object acas()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637124, 32);
        }

        internal static object acat()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637156, 32);
        }

        internal static object acbc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637188, 32);
        }

        internal static object acbj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637220, 32);
        }

        internal static object acbq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637252, 32);
        }

        internal static object acbr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637284, 32);
        }

        internal static object acbs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637316, 32);
        }

        internal static object acbt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637348, 32);
        }

        internal static object acbu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637380, 32);
        }

        internal static object acbv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637412, 32);
        }

        internal static object acbw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637444, 32);
        }

        internal static object acbx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637476, 32);
        }

        internal static object acby()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637508, 32);
        }

        internal static object acbz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637540, 32);
        }

        internal static object acca()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637572, 32);
        }

        internal static object accb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637604, 32);
        }

        internal static object accc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637636, 32);
        }

        internal static object accd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637668, 32);
        }

        internal static object acce()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637700, 32);
        }

        internal static string accf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637732, 32);
        }

        internal static object accg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637764, 32);
        }

        internal static object acch()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637796, 32);
        }

        internal static object acci()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637828, 32);
        }

        internal static object accj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637860, 32);
        }

        internal static object acck()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637892, 32);
        }

        internal static object accl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637924, 32);
        }

        internal static object accm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637956, 32);
        }

        internal static object accn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 637988, 32);
        }

        internal static object ykm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638020, 32);
        }

        internal static object yxq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638052, 32);
        }

        internal static object yze()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638084, 32);
        }

        internal static object zqn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638116, 32);
        }

        internal static string aiix()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638148, 32);
        }

        internal static string aiiy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638180, 32);
        }

        internal static string aijc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638212, 32);
        }

        internal static object aijr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638244, 32);
        }

        internal static object bzho()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638308, 32);
        }

        internal static object bzht()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638468, 32);
        }

        internal static object bzhu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638500, 32);
        }

        internal static object bzhw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638564, 32);
        }

        internal static object bzhy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638628, 32);
        }

        internal static object bzhz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638660, 32);
        }

        internal static object bzic()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638756, 32);
        }

        internal static object bzid()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638788, 32);
        }

        internal static object bzie()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638820, 32);
        }

        internal static object bzif()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638852, 32);
        }

        internal static object bzig()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638884, 32);
        }

        internal static object bzih()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638916, 32);
        }

        internal static object bzii()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638948, 32);
        }

        internal static object bzij()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 638980, 32);
        }

        internal static object bzik()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639012, 32);
        }

        internal static object bzil()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639044, 32);
        }

        internal static object bzim()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639076, 32);
        }

        internal static object bzin()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639108, 32);
        }

        internal static object bzio()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639140, 32);
        }

        internal static object bzip()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639172, 32);
        }

        internal static object bziq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639204, 32);
        }

        internal static object bzir()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639236, 32);
        }

        internal static object bzis()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639268, 32);
        }

        internal static object bzit()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639300, 32);
        }

        internal static object bziu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639332, 32);
        }

        internal static object bziv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639364, 32);
        }

        internal static object bziw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639396, 32);
        }

        internal static object bzix()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639428, 32);
        }

        internal static object bziy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639460, 32);
        }

        internal static object bziz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639492, 32);
        }

        internal static object bzja()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639524, 32);
        }

        internal static object bzjb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639556, 32);
        }

        internal static object bzjc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639588, 32);
        }

        internal static object bzjd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639620, 32);
        }

        internal static object bzje()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639652, 32);
        }

        internal static object bzjf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639684, 32);
        }

        internal static object bzjg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639716, 32);
        }

        internal static object bzjh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639748, 32);
        }

        internal static object bzji()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639780, 32);
        }

        internal static object bzjj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639812, 32);
        }

        internal static object bzjk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639844, 32);
        }

        internal static object acuy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639876, 32);
        }

        internal static object acva()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639908, 32);
        }

        internal static object bzjq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639940, 32);
        }

        internal static object bzjr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 639972, 32);
        }

        internal static object bzjs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640004, 32);
        }

        internal static object bzjt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640036, 32);
        }

        internal static object bzju()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640068, 32);
        }

        internal static object bzjl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640100, 32);
        }

        internal static object bzjm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640132, 32);
        }

        internal static object bzjn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640164, 32);
        }

        internal static object bzjo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640196, 32);
        }

        internal static object bzjp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640228, 32);
        }

        internal static object bzjv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640260, 32);
        }

        internal static object bzjx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640324, 32);
        }

        internal static object bzjy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640356, 32);
        }

        internal static object bzjz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640388, 32);
        }

        internal static object bzka()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640420, 32);
        }

        internal static object bzkb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640452, 32);
        }

        internal static object bzkc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640484, 32);
        }

        internal static object bzkd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640516, 32);
        }

        internal static object bzke()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640548, 32);
        }

        internal static object bzkf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640580, 32);
        }

        internal static object bzkg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640612, 32);
        }

        internal static object bzkh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640644, 32);
        }

        internal static object bzki()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640676, 32);
        }

        internal static object bzkj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640708, 32);
        }

        internal static object bzkk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640740, 32);
        }

        internal static object bzkl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640772, 32);
        }

        internal static object bzkm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640804, 32);
        }

        internal static object bzkn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640836, 32);
        }

        internal static object bzko()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640868, 32);
        }

        internal static object bzkp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640900, 32);
        }

        internal static object bzkq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640932, 32);
        }

        internal static object bzkr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640964, 32);
        }

        internal static object bzks()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 640996, 32);
        }

        internal static object bzkt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641028, 32);
        }

        internal static object bzku()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641060, 32);
        }

        internal static object bzkv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641092, 32);
        }

        internal static object bzkw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641124, 32);
        }

        internal static object bzkx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641156, 32);
        }

        internal static object bzky()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641188, 32);
        }

        internal static object bzkz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641220, 32);
        }

        internal static object bzla()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641252, 32);
        }

        internal static object bzlb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641284, 32);
        }

        internal static object bzlc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641316, 32);
        }

        internal static object bzld()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641348, 32);
        }

        internal static object bzle()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641380, 32);
        }

        internal static object bzlf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641412, 32);
        }

        internal static object bzlg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641444, 32);
        }

        internal static object bzlh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641476, 32);
        }

        internal static object bzli()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641508, 32);
        }

        internal static object bzlj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641540, 32);
        }

        internal static object bzlk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641572, 32);
        }

        internal static object bzll()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641604, 32);
        }

        internal static object bzlm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641636, 32);
        }

        internal static object bzln()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641668, 32);
        }

        internal static object bzlo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641700, 32);
        }

        internal static object bzlp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641732, 32);
        }

        internal static object bzlq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641764, 32);
        }

        internal static object bzlr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641796, 32);
        }

        internal static object bzls()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641828, 32);
        }

        internal static object bzlt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641860, 32);
        }

        internal static object bzlu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641892, 32);
        }

        internal static object bzlv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641924, 32);
        }

        internal static object bzlw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641956, 32);
        }

        internal static object bzlx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 641988, 32);
        }

        internal static object bzly()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642020, 32);
        }

        internal static object bzlz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642052, 32);
        }

        internal static object bzma()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642084, 32);
        }

        internal static object bzmb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642116, 32);
        }

        internal static object bzmc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642148, 32);
        }

        internal static object bzmd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642180, 32);
        }

        internal static object bzme()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642212, 32);
        }

        internal static object bzmf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642244, 32);
        }

        internal static object bzmg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642276, 32);
        }

        internal static object bzmh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642308, 32);
        }

        internal static object bzmi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642340, 32);
        }

        internal static object bzmj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642372, 32);
        }

        internal static object bzmk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642404, 32);
        }

        internal static object bzml()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642436, 32);
        }

        internal static object bzmm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642468, 32);
        }

        internal static object bzmn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642500, 32);
        }

        internal static object bzmo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642532, 32);
        }

        internal static object bzmp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642564, 32);
        }

        internal static object bzmq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642596, 32);
        }

        internal static object bzmr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642628, 32);
        }

        internal static object bzms()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642660, 32);
        }

        internal static object bzmt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642692, 32);
        }

        internal static object bzmu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642724, 32);
        }

        internal static object ConnectMethodCapWord()
        {
            return "別の接続方法に切り替える";
        }

        internal static object aack()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642788, 32);
        }

        internal static object aacq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642820, 32);
        }

        internal static object aacr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642852, 32);
        }

        internal static object aacs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642884, 32);
        }

        internal static object aact()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642916, 32);
        }

        internal static object aacu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642948, 32);
        }

        internal static object aacv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 642980, 32);
        }

        internal static object aacw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643012, 32);
        }

        internal static object aacx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643044, 32);
        }

        internal static object aacy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643076, 32);
        }

        internal static object aacz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643108, 32);
        }

        internal static object aadd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643140, 32);
        }

        internal static object aade()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643172, 32);
        }

        internal static object aadf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643204, 32);
        }

        internal static object aaeb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643236, 32);
        }

        internal static object aaec()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643268, 32);
        }

        internal static object aaed()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643300, 32);
        }

        internal static object aaee()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643332, 32);
        }

        internal static object aahf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643364, 32);
        }

        internal static object aahp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643396, 32);
        }

        internal static object aahw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643428, 32);
        }

        internal static object aain()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643460, 32);
        }

        internal static object aaiz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643492, 32);
        }

        internal static object aakh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643524, 32);
        }

        internal static object aaki()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643556, 32);
        }

        internal static object aakj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643588, 32);
        }

        internal static object aaoq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643620, 32);
        }

        internal static object aaor()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643652, 32);
        }

        internal static object aaos()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643684, 32);
        }

        internal static object aaot()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643716, 32);
        }

        internal static object aaou()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643748, 32);
        }

        internal static object aavz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643780, 32);
        }

        internal static object aawc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643812, 32);
        }

        internal static object aawl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643844, 32);
        }

        internal static object aaxd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643876, 32);
        }

        internal static object aaxx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643908, 32);
        }

        internal static object aayb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643940, 32);
        }

        internal static object aayc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 643972, 32);
        }

        internal static object abbv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644004, 32);
        }

        internal static object abbw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644036, 32);
        }

        internal static object abbx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644068, 32);
        }

        internal static object abby()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644100, 32);
        }

        internal static object abbz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644132, 32);
        }

        internal static object abca()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644164, 32);
        }

        internal static object abcc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644196, 32);
        }

        internal static object abcd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644228, 32);
        }

        internal static object abce()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644260, 32);
        }

        internal static object abcf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644292, 32);
        }

        internal static object abcg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644324, 32);
        }

        internal static object abch()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644356, 32);
        }

        internal static object abci()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644388, 32);
        }

        internal static object abcj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644420, 32);
        }

        internal static object abck()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644452, 32);
        }

        internal static object abcm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644484, 32);
        }

        internal static object abcn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644516, 32);
        }

        internal static object abco()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644548, 32);
        }

        internal static object abcp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644580, 32);
        }

        internal static object abcq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644612, 32);
        }

        internal static object abcs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644644, 32);
        }

        internal static object abct()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644676, 32);
        }

        internal static object abcu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644708, 32);
        }

        internal static object abcv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644740, 32);
        }

        internal static object abdy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644772, 32);
        }

        internal static object abfc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644804, 32);
        }

        internal static object abfi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644836, 32);
        }

        internal static object abfo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644868, 32);
        }

        internal static string abgm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644900, 32);
        }

        internal static string abgn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644932, 32);
        }

        internal static object abgs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644964, 32);
        }

        internal static object abhh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 644996, 32);
        }

        internal static object abho()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645028, 32);
        }

        internal static object abhp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645060, 32);
        }

        internal static object abin()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645092, 32);
        }

        internal static object abjw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645124, 32);
        }

        internal static object abjx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645156, 32);
        }

        internal static object ablf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645188, 32);
        }

        internal static object abln()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645220, 32);
        }

        internal static object ablo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645252, 32);
        }

        internal static object ablp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645284, 32);
        }

        internal static object ablr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645316, 32);
        }

        internal static object abma()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645348, 32);
        }

        internal static object abmy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645380, 32);
        }

        internal static object abna()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645412, 32);
        }

        internal static object abnb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645444, 32);
        }

        internal static object abnd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645476, 32);
        }

        internal static object aboc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645508, 32);
        }

        internal static object abom()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645540, 32);
        }

        internal static object abpf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645572, 32);
        }

        internal static string abpn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645604, 32);
        }

        internal static object abzv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645636, 32);
        }

        internal static object abzz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645668, 32);
        }

        internal static object aceb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645700, 32);
        }

        internal static object acey()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645732, 32);
        }

        internal static object acez()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645764, 32);
        }

        internal static object acfc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645796, 32);
        }

        internal static string acfp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645828, 32);
        }

        internal static string acio()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645860, 32);
        }

        internal static object acpg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645892, 32);
        }

        internal static object acpq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645924, 32);
        }

        internal static object acqc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645956, 32);
        }

        internal static object acqi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 645988, 32);
        }

        internal static object acqq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646020, 32);
        }

        internal static object acqs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646052, 32);
        }

        internal static object acrd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646084, 32);
        }

        internal static object acrf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646116, 32);
        }

        internal static object acrh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646148, 32);
        }

        internal static object acrj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646180, 32);
        }

        internal static object acrk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646212, 32);
        }

        internal static object acrl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646244, 32);
        }

        internal static object acrm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646276, 32);
        }

        internal static object acrn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646308, 32);
        }

        internal static object acro()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646340, 32);
        }

        internal static object acrp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646372, 32);
        }

        internal static object acrq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646404, 32);
        }

        internal static object acrs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646436, 32);
        }

        internal static object acrt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646468, 32);
        }

        internal static object acru()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646500, 32);
        }

        internal static object acrv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646532, 32);
        }

        internal static object acrw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646564, 32);
        }

        internal static object acso()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646596, 32);
        }

        internal static object acvh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646628, 32);
        }

        internal static object acvj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646660, 32);
        }

        internal static object acvw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646692, 32);
        }

        internal static string adgn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646724, 32);
        }

        internal static object adtc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646756, 32);
        }

        internal static object adtq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646788, 32);
        }

        internal static string adtr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646820, 32);
        }

        internal static object adts()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646852, 32);
        }

        internal static object adtt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646884, 32);
        }

        internal static string adtw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646916, 32);
        }

        internal static string adtx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646948, 32);
        }

        internal static string adty()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 646980, 32);
        }

        internal static string adtz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647012, 32);
        }

        internal static string adua()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647044, 32);
        }

        internal static string adub()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647076, 32);
        }

        internal static string aduc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647108, 32);
        }

        internal static string adud()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647140, 32);
        }

        internal static object adue()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647172, 32);
        }

        internal static object aduf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647204, 32);
        }

        internal static object adug()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647236, 32);
        }

        internal static object aduh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647268, 32);
        }

        internal static object adui()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647300, 32);
        }

        internal static object aduj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647332, 32);
        }

        internal static object aduk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647364, 32);
        }

        internal static object adul()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647396, 32);
        }

        internal static object adum()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647428, 32);
        }

        internal static object adun()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647460, 32);
        }

        internal static object aduo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647492, 32);
        }

        internal static object adup()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647524, 32);
        }

        internal static object aduq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647556, 32);
        }

        internal static string adur()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647588, 32);
        }

        internal static string adus()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647620, 32);
        }

        internal static object adut()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647652, 32);
        }

        internal static object aeay()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647684, 32);
        }

        internal static object aebm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647716, 32);
        }

        internal static object aebn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647748, 32);
        }

        internal static string aebo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647780, 32);
        }

        internal static string aebp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647812, 32);
        }

        internal static object aebq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647844, 32);
        }

        internal static string aebr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647876, 32);
        }

        internal static string aebs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647908, 32);
        }

        internal static object aebw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647940, 32);
        }

        internal static object aebx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 647972, 32);
        }

        internal static object aeby()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648004, 32);
        }

        internal static object aebz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648036, 32);
        }

        internal static object aeca()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648068, 32);
        }

        internal static object aecb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648100, 32);
        }

        internal static object aecc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648132, 32);
        }

        internal static object aecd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648164, 32);
        }

        internal static object aece()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648196, 32);
        }

        internal static object aecf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648228, 32);
        }

        internal static object aecg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648260, 32);
        }

        internal static object aech()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648292, 32);
        }

        internal static object aeci()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648324, 32);
        }

        internal static object aecj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648356, 32);
        }

        internal static object aeck()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648388, 32);
        }

        internal static object aecl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648420, 32);
        }

        internal static object aecm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648452, 32);
        }

        internal static object aecn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648484, 32);
        }

        internal static object aeco()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648516, 32);
        }

        internal static object aecp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648548, 32);
        }

        internal static object aecq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648580, 32);
        }

        internal static object aecr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648612, 32);
        }

        internal static object aecs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648644, 32);
        }

        internal static object aect()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648676, 32);
        }

        internal static object aecu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648708, 32);
        }

        internal static object aecv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648740, 32);
        }

        internal static object aecw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648772, 32);
        }

        internal static object aecx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648804, 32);
        }

        internal static object aecy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648836, 32);
        }

        internal static object aecz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648868, 32);
        }

        internal static object aeda()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648900, 32);
        }

        internal static object aedb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648932, 32);
        }

        internal static object aedc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648964, 32);
        }

        internal static object aedd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 648996, 32);
        }

        internal static object aede()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649028, 32);
        }

        internal static object aedf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649060, 32);
        }

        internal static object aedg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649092, 32);
        }

        internal static object aedh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649124, 32);
        }

        internal static object aedi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649156, 32);
        }

        internal static object aedj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649188, 32);
        }

        internal static object aedk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649220, 32);
        }

        internal static object aedl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649252, 32);
        }

        internal static object aedm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649284, 32);
        }

        internal static object aedn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649316, 32);
        }

        internal static object aedo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649348, 32);
        }

        internal static object aedp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649380, 32);
        }

        internal static object aedq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649412, 32);
        }

        internal static object aedr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649444, 32);
        }

        internal static object aeds()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649476, 32);
        }

        internal static object aedt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649508, 32);
        }

        internal static object aedu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649540, 32);
        }

        internal static object aedv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649572, 32);
        }

        internal static object aedw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649604, 32);
        }

        internal static object aedx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649636, 32);
        }

        internal static object aedy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649668, 32);
        }

        internal static object aedz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649700, 32);
        }

        internal static object aeea()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649732, 32);
        }

        internal static object aeee()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649764, 32);
        }

        internal static object aeev()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649796, 32);
        }

        internal static object aefc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649828, 32);
        }

        internal static object aefe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649860, 32);
        }

        internal static object aefj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649892, 32);
        }

        internal static object aefm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649924, 32);
        }

        internal static object aefn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649956, 32);
        }

        internal static object aefp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 649988, 32);
        }

        internal static object aefq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650020, 32);
        }

        internal static object aefr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650052, 32);
        }

        internal static object aefs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650084, 32);
        }

        internal static object aeft()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650116, 32);
        }

        internal static object aefw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650148, 32);
        }

        internal static object aegg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650180, 32);
        }

        internal static object aegh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650212, 32);
        }

        internal static object aegt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650244, 32);
        }

        internal static object aegu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650276, 32);
        }

        internal static object aeha()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650308, 32);
        }

        internal static object aehf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650340, 32);
        }

        internal static object aehg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650372, 32);
        }

        internal static object aehk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650404, 32);
        }

        internal static object aeht()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650436, 32);
        }

        internal static object aehu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650468, 32);
        }

        internal static object aehv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650500, 32);
        }

        internal static object aehw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650532, 32);
        }

        internal static object aehx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650564, 32);
        }

        internal static object aehy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650596, 32);
        }

        internal static object aehz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650628, 32);
        }

        internal static object aeia()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650660, 32);
        }

        internal static object aeib()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650692, 32);
        }

        internal static string aeic()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650724, 32);
        }

        internal static object aeid()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650756, 32);
        }

        internal static object aeie()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650788, 32);
        }

        internal static object aeif()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650820, 32);
        }

        internal static object aeig()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650852, 32);
        }

        internal static object aeii()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650884, 32);
        }

        internal static object aein()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650916, 32);
        }

        internal static string aeio()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650948, 32);
        }

        internal static object aejx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 650980, 32);
        }

        internal static object aekc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651012, 32);
        }

        internal static object aekd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651044, 32);
        }

        internal static object aeku()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651076, 32);
        }

        internal static object aekw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651108, 32);
        }

        internal static object aelg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651140, 32);
        }

        internal static object aelj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651172, 32);
        }

        internal static string aelk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651204, 32);
        }

        internal static object aell()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651236, 32);
        }

        internal static object aelo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651268, 32);
        }

        internal static object aelp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651300, 32);
        }

        internal static object aelt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651332, 32);
        }

        internal static object aely()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651364, 32);
        }

        internal static object aemb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651396, 32);
        }

        internal static object aemc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651428, 32);
        }

        internal static object aemd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651460, 32);
        }

        internal static string aeme()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651492, 32);
        }

        internal static object aemf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651524, 32);
        }

        internal static object aemh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651556, 32);
        }

        internal static string aemi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651588, 32);
        }

        internal static object aeml()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651620, 32);
        }

        internal static object aens()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651652, 32);
        }

        internal static object aent()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651684, 32);
        }

        internal static object aeoe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651716, 32);
        }

        internal static object aeoh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651748, 32);
        }

        internal static object aeoo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651780, 32);
        }

        internal static object aeoy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651812, 32);
        }

        internal static object aepb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651844, 32);
        }

        internal static object aepf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651876, 32);
        }

        internal static object aepg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651908, 32);
        }

        internal static object aepw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651940, 32);
        }

        internal static object aeqd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 651972, 32);
        }

        internal static object aeql()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652004, 32);
        }

        internal static object aeqq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652036, 32);
        }

        internal static object aerd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652068, 32);
        }

        internal static object aere()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652100, 32);
        }

        internal static object aerf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652132, 32);
        }

        internal static object aerg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652164, 32);
        }

        internal static object aerh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652196, 32);
        }

        internal static object aeri()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652228, 32);
        }

        internal static object aerj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652260, 32);
        }

        internal static object aerk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652292, 32);
        }

        internal static object aerl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652324, 32);
        }

        internal static object aerm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652356, 32);
        }

        internal static object aern()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652388, 32);
        }

        internal static object aero()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652420, 32);
        }

        internal static object aerp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652452, 32);
        }

        internal static object aerq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652484, 32);
        }

        internal static object aerr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652516, 32);
        }

        internal static object aers()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652548, 32);
        }

        internal static object aert()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652580, 32);
        }

        internal static object aeru()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652612, 32);
        }

        internal static object aerv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652644, 32);
        }

        internal static object aerw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652676, 32);
        }

        internal static object aerx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652708, 32);
        }

        internal static object aery()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652740, 32);
        }

        internal static object aerz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652772, 32);
        }

        internal static object aesa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652804, 32);
        }

        internal static object aesb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652836, 32);
        }

        internal static object aesc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652868, 32);
        }

        internal static object aesd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652900, 32);
        }

        internal static object aese()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652932, 32);
        }

        internal static object aesf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652964, 32);
        }

        internal static object aesg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 652996, 32);
        }

        internal static object aesh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653028, 32);
        }

        internal static object aesi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653060, 32);
        }

        internal static object aesj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653092, 32);
        }

        internal static object aesk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653124, 32);
        }

        internal static object aesl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653156, 32);
        }

        internal static object aesm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653188, 32);
        }

        internal static object aesn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653220, 32);
        }

        internal static object aeso()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653252, 32);
        }

        internal static object aesp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653284, 32);
        }

        internal static object aesq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653316, 32);
        }

        internal static object aesr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653348, 32);
        }

        internal static object aess()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653380, 32);
        }

        internal static object aest()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653412, 32);
        }

        internal static object aesu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653444, 32);
        }

        internal static object aewt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653476, 32);
        }

        internal static object aeyj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653508, 32);
        }

        internal static object aeyk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653540, 32);
        }

        internal static object afbm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653572, 32);
        }

        internal static object afbn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653604, 32);
        }

        internal static object afbo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653636, 32);
        }

        internal static object afbp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653668, 32);
        }

        internal static object afbq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653700, 32);
        }

        internal static object afbr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653732, 32);
        }

        internal static object afbs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653764, 32);
        }

        internal static object afcj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653796, 32);
        }

        internal static object afcn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653828, 32);
        }

        internal static string afdj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653860, 32);
        }

        internal static object afdl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653892, 32);
        }

        internal static object afdv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653924, 32);
        }

        internal static object afdw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653956, 32);
        }

        internal static object afdx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 653988, 32);
        }

        internal static object afdy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654020, 32);
        }

        internal static object afdz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654052, 32);
        }

        internal static object afea()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654084, 32);
        }

        internal static object afeb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654116, 32);
        }

        internal static object afec()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654148, 32);
        }

        internal static object afed()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654180, 32);
        }

        internal static object afee()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654212, 32);
        }

        internal static object afef()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654244, 32);
        }

        internal static object afeg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654276, 32);
        }

        internal static object afeh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654308, 32);
        }

        internal static object afnk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654340, 32);
        }

        internal static string afnv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654372, 32);
        }

        internal static object afoo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654404, 32);
        }

        internal static object afop()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654436, 32);
        }

        internal static object afoq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654468, 32);
        }

        internal static object afor()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654500, 32);
        }

        internal static object afos()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654532, 32);
        }

        internal static object afou()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654564, 32);
        }

        internal static object afox()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654596, 32);
        }

        internal static object afoy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654628, 32);
        }

        internal static object afpc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654660, 32);
        }

        internal static object afph()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654692, 32);
        }

        internal static object afpi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654724, 32);
        }

        internal static object afpj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654756, 32);
        }

        internal static object afpk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654788, 32);
        }

        internal static object afpm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654820, 32);
        }

        internal static object afpn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654852, 32);
        }

        internal static object afpo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654884, 32);
        }

        internal static object afpp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654916, 32);
        }

        internal static object afpq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654948, 32);
        }

        internal static object afpr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 654980, 32);
        }

        internal static object afpt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655012, 32);
        }

        internal static object afpu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655044, 32);
        }

        internal static object afpv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655076, 32);
        }

        internal static object afpw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655108, 32);
        }

        internal static object afpx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655140, 32);
        }

        internal static object afpy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655172, 32);
        }

        internal static object afpz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655204, 32);
        }

        internal static object afqa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655236, 32);
        }

        internal static object afqg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655268, 32);
        }

        internal static object afqh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655300, 32);
        }

        internal static object afqi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655332, 32);
        }

        internal static object afrl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655364, 32);
        }

        internal static object afrw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655396, 32);
        }

        internal static object afry()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655428, 32);
        }

        internal static object afsb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655460, 32);
        }

        internal static object afsg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655492, 32);
        }

        internal static object afsj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655524, 32);
        }

        internal static object afsk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655556, 32);
        }

        internal static object aftq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655588, 32);
        }

        internal static object afty()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655620, 32);
        }

        internal static object aftz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655652, 32);
        }

        internal static object afub()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655684, 32);
        }

        internal static object afuc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655716, 32);
        }

        internal static object afud()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655748, 32);
        }

        internal static object afue()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655780, 32);
        }

        internal static object afuf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655812, 32);
        }

        internal static object afug()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655844, 32);
        }

        internal static object afuh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655876, 32);
        }

        internal static object afui()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655908, 32);
        }

        internal static object afuj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655940, 32);
        }

        internal static object afuk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 655972, 32);
        }

        internal static object aful()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656004, 32);
        }

        internal static object afum()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656036, 32);
        }

        internal static object afun()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656068, 32);
        }

        internal static object afuo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656100, 32);
        }

        internal static object afup()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656132, 32);
        }

        internal static object afuq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656164, 32);
        }

        internal static object afur()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656196, 32);
        }

        internal static object afvc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656228, 32);
        }

        internal static object afvj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656260, 32);
        }

        internal static object afvk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656292, 32);
        }

        internal static object afvl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656324, 32);
        }

        internal static object afvm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656356, 32);
        }

        internal static object afvn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656388, 32);
        }

        internal static object afvo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656420, 32);
        }

        internal static object afvp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656452, 32);
        }

        internal static object afvq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656484, 32);
        }

        internal static object afvr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656516, 32);
        }

        internal static object afvs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656548, 32);
        }

        internal static object afvt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656580, 32);
        }

        internal static object afvu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656612, 32);
        }

        internal static object afvv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656644, 32);
        }

        internal static object afvw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656676, 32);
        }

        internal static object afvx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656708, 32);
        }

        internal static object afvy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656740, 32);
        }

        internal static object afvz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656772, 32);
        }

        internal static object afwa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656804, 32);
        }

        internal static object afwb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656836, 32);
        }

        internal static object afwc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656868, 32);
        }

        internal static object afwd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656900, 32);
        }

        internal static object afwe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656932, 32);
        }

        internal static object afwf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656964, 32);
        }

        internal static object afwg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 656996, 32);
        }

        internal static object afwh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657028, 32);
        }

        internal static object afwi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657060, 32);
        }

        internal static object afwj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657092, 32);
        }

        internal static object afwk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657124, 32);
        }

        internal static object afwl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657156, 32);
        }

        internal static object afwm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657188, 32);
        }

        internal static object afwn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657220, 32);
        }

        internal static object afwo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657252, 32);
        }

        internal static object afwp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657284, 32);
        }

        internal static object afwq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657316, 32);
        }

        internal static object afwr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657348, 32);
        }

        internal static object afws()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657380, 32);
        }

        internal static object afwt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657412, 32);
        }

        internal static object afwu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657444, 32);
        }

        internal static object afwv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657476, 32);
        }

        internal static object afww()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657508, 32);
        }

        internal static object afwx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657540, 32);
        }

        internal static object afwy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657572, 32);
        }

        internal static object afwz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657604, 32);
        }

        internal static object afxa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657636, 32);
        }

        internal static object afxb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657668, 32);
        }

        internal static object afxc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657700, 32);
        }

        internal static object afxd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657732, 32);
        }

        internal static object afxe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657764, 32);
        }

        internal static object afxf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657796, 32);
        }

        internal static object afxg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657828, 32);
        }

        internal static object afxh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657860, 32);
        }

        internal static object afxi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657892, 32);
        }

        internal static object afxj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657924, 32);
        }

        internal static object afxk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657956, 32);
        }

        internal static object afxl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 657988, 32);
        }

        internal static object afxm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658020, 32);
        }

        internal static object afxn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658052, 32);
        }

        internal static object afxo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658084, 32);
        }

        internal static object afxp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658116, 32);
        }

        internal static object afxq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658148, 32);
        }

        internal static object afxr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658180, 32);
        }

        internal static object afxs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658212, 32);
        }

        internal static object afxt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658244, 32);
        }

        internal static object afxu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658276, 32);
        }

        internal static object afxz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658308, 32);
        }

        internal static object afyb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658340, 32);
        }

        internal static object agae()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658372, 32);
        }

        internal static object agaf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658404, 32);
        }

        internal static object agag()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658436, 32);
        }

        internal static object agai()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658468, 32);
        }

        internal static object agal()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658500, 32);
        }

        internal static object agho()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658532, 32);
        }

        internal static string aghz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658564, 32);
        }

        internal static object agij()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658596, 32);
        }

        internal static object agik()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658628, 32);
        }

        internal static object agil()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658660, 32);
        }

        internal static object agim()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658692, 32);
        }

        internal static object agin()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658724, 32);
        }

        internal static object agio()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658756, 32);
        }

        internal static object agiq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658788, 32);
        }

        internal static object agir()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658820, 32);
        }

        internal static object agis()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658852, 32);
        }

        internal static object agit()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658884, 32);
        }

        internal static object agiv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658916, 32);
        }

        internal static object agiz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658948, 32);
        }

        internal static object agja()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 658980, 32);
        }

        internal static object agjb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659012, 32);
        }

        internal static object agjc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659044, 32);
        }

        internal static object agjd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659076, 32);
        }

        internal static object agjk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659108, 32);
        }

        internal static object agjs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659140, 32);
        }

        internal static object agjv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659172, 32);
        }

        internal static object agko()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659204, 32);
        }

        internal static object agku()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659236, 32);
        }

        internal static object agkv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659268, 32);
        }

        internal static object agkw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659300, 32);
        }

        internal static object agkx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659332, 32);
        }

        internal static object agky()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659364, 32);
        }

        internal static object agkz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659396, 32);
        }

        internal static object agmu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659428, 32);
        }

        internal static object agmv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659460, 32);
        }

        internal static object agmw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659492, 32);
        }

        internal static object agmx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659524, 32);
        }

        internal static object agna()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659556, 32);
        }

        internal static object agnh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659588, 32);
        }

        internal static object agnj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659620, 32);
        }

        internal static object agnk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659652, 32);
        }

        internal static object agnl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659684, 32);
        }

        internal static object agno()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659716, 32);
        }

        internal static object agnp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659748, 32);
        }

        internal static object agnq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659780, 32);
        }

        internal static object agns()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659812, 32);
        }

        internal static object agnt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659844, 32);
        }

        internal static object agnw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659876, 32);
        }

        internal static object agny()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659908, 32);
        }

        internal static object agnz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659940, 32);
        }

        internal static object agod()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 659972, 32);
        }

        internal static object agoh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660004, 32);
        }

        internal static object agoj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660036, 32);
        }

        internal static object agok()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660068, 32);
        }

        internal static object agol()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660100, 32);
        }

        internal static object agoo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660132, 32);
        }

        internal static object agoq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660164, 32);
        }

        internal static object agpe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660196, 32);
        }

        internal static object agpf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660228, 32);
        }

        internal static object agpg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660260, 32);
        }

        internal static object agph()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660292, 32);
        }

        internal static object agpi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660324, 32);
        }

        internal static object agpj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660356, 32);
        }

        internal static object agpk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660388, 32);
        }

        internal static object agpl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660420, 32);
        }

        internal static object agpm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660452, 32);
        }

        internal static object agpn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660484, 32);
        }

        internal static object agpo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660516, 32);
        }

        internal static object agpp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660548, 32);
        }

        internal static object agpq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660580, 32);
        }

        internal static object agpu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660612, 32);
        }

        internal static object agpv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660644, 32);
        }

        internal static object agpw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660676, 32);
        }

        internal static object agpx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660708, 32);
        }

        internal static object agpy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660740, 32);
        }

        internal static object agpz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660772, 32);
        }

        internal static object agqa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660804, 32);
        }

        internal static object agqb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660836, 32);
        }

        internal static object agqc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660868, 32);
        }

        internal static object agqd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660900, 32);
        }

        internal static object agqe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660932, 32);
        }

        internal static object agqf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660964, 32);
        }

        internal static object agqg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 660996, 32);
        }

        internal static object agqh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661028, 32);
        }

        internal static object agqi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661060, 32);
        }

        internal static object agqj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661092, 32);
        }

        internal static object agqk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661124, 32);
        }

        internal static object agql()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661156, 32);
        }

        internal static object agqm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661188, 32);
        }

        internal static object agqn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661220, 32);
        }

        internal static object agqo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661252, 32);
        }

        internal static object agqr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661284, 32);
        }

        internal static object agqs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661316, 32);
        }

        internal static object agqt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661348, 32);
        }

        internal static object agqu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661380, 32);
        }

        internal static object agqv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661412, 32);
        }

        internal static object agqw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661444, 32);
        }

        internal static object agqx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661476, 32);
        }

        internal static object agqy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661508, 32);
        }

        internal static object agqz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661540, 32);
        }

        internal static object agra()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661572, 32);
        }

        internal static object agrb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661604, 32);
        }

        internal static object agrc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661636, 32);
        }

        internal static object agrd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661668, 32);
        }

        internal static object agre()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661700, 32);
        }

        internal static object agrf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661732, 32);
        }

        internal static object agrg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661764, 32);
        }

        internal static object agrh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661796, 32);
        }

        internal static object agri()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661828, 32);
        }

        internal static object agrj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661860, 32);
        }

        internal static object agrk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661892, 32);
        }

        internal static object agrl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661924, 32);
        }

        internal static object agrm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661956, 32);
        }

        internal static object agrn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 661988, 32);
        }

        internal static object agro()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662020, 32);
        }

        internal static object agrp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662052, 32);
        }

        internal static object agrq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662084, 32);
        }

        internal static object agrt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662116, 32);
        }

        internal static object agru()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662148, 32);
        }

        internal static object agrv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662180, 32);
        }

        internal static object agrw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662212, 32);
        }

        internal static object agrx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662244, 32);
        }

        internal static object agry()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662276, 32);
        }

        internal static object agrz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662308, 32);
        }

        internal static object agsa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662340, 32);
        }

        internal static object agsb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662372, 32);
        }

        internal static object agsc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662404, 32);
        }

        internal static object agsd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662436, 32);
        }

        internal static object agse()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662468, 32);
        }

        internal static object agsf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662500, 32);
        }

        internal static object agsg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662532, 32);
        }

        internal static object agsh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662564, 32);
        }

        internal static object agsi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662596, 32);
        }

        internal static object agsn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662628, 32);
        }

        internal static object agst()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662660, 32);
        }

        internal static object agsu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662692, 32);
        }

        internal static object agsv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662724, 32);
        }

        internal static object agsw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662756, 32);
        }

        internal static object agsx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662788, 32);
        }

        internal static object agsy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662820, 32);
        }

        internal static object aguh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662852, 32);
        }

        internal static object aguj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662884, 32);
        }

        internal static object agul()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662916, 32);
        }

        internal static object agum()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662948, 32);
        }

        internal static object agun()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 662980, 32);
        }

        internal static object aguo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663012, 32);
        }

        internal static object agup()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663044, 32);
        }

        internal static object agur()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663076, 32);
        }

        internal static object aguu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663108, 32);
        }

        internal static object aguv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663140, 32);
        }

        internal static object agvb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663172, 32);
        }

        internal static object agvg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663204, 32);
        }

        internal static object agvt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663236, 32);
        }

        internal static object agxw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663268, 32);
        }

        internal static object agxy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663300, 32);
        }

        internal static object agye()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663332, 32);
        }

        internal static object agzi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663364, 32);
        }

        internal static object agzj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663396, 32);
        }

        internal static object agzk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663428, 32);
        }

        internal static object agzl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663460, 32);
        }

        internal static object agzm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663492, 32);
        }

        internal static object agzn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663524, 32);
        }

        internal static object agzo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663556, 32);
        }

        internal static object agzp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663588, 32);
        }

        internal static object agzq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663620, 32);
        }

        internal static object agzr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663652, 32);
        }

        internal static object agzs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663684, 32);
        }

        internal static object agzt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663716, 32);
        }

        internal static object agzu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663748, 32);
        }

        internal static object agzw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663780, 32);
        }

        internal static object agzy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663812, 32);
        }

        internal static object ahaa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663844, 32);
        }

        internal static object ahao()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663876, 32);
        }

        internal static object ahav()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663908, 32);
        }

        internal static string ahax()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663940, 32);
        }

        internal static object ahay()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 663972, 32);
        }

        internal static object ahaz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664004, 32);
        }

        internal static object ahba()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664036, 32);
        }

        internal static object ahbe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664068, 32);
        }

        internal static object ahbf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664100, 32);
        }

        internal static object ahbg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664132, 32);
        }

        internal static object ahbh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664164, 32);
        }

        internal static string ahbi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664196, 32);
        }

        internal static object ahbk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664228, 32);
        }

        internal static object ahbp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664260, 32);
        }

        internal static string ahbq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664292, 32);
        }

        internal static string ahbr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664324, 32);
        }

        internal static string ahbs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664356, 32);
        }

        internal static string ahbt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664388, 32);
        }

        internal static string ahcc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664420, 32);
        }

        internal static string ahcf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664452, 32);
        }

        internal static object ahcg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664484, 32);
        }

        internal static object ahch()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664516, 32);
        }

        internal static object ahcj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664548, 32);
        }

        internal static object ahck()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664580, 32);
        }

        internal static object ahcv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664612, 32);
        }

        internal static object ahcw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664644, 32);
        }

        internal static object ahcx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664676, 32);
        }

        internal static object ahdg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664708, 32);
        }

        internal static object ahdr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664740, 32);
        }

        internal static object ahds()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664772, 32);
        }

        internal static object ahdt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664804, 32);
        }

        internal static object ahdu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664836, 32);
        }

        internal static string aher()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664868, 32);
        }

        internal static object ahes()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664900, 32);
        }

        internal static object ahet()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664932, 32);
        }

        internal static object aheu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664964, 32);
        }

        internal static object ahev()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 664996, 32);
        }

        internal static object ahey()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665028, 32);
        }

        internal static object ahfk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665060, 32);
        }

        internal static object ahfw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665092, 32);
        }

        internal static object ahnd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665124, 32);
        }

        internal static object ahni()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665156, 32);
        }

        internal static object ahnj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665188, 32);
        }

        internal static object ahsg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665220, 32);
        }

        internal static object ahsh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665252, 32);
        }

        internal static object ahsi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665284, 32);
        }

        internal static object ahsj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665316, 32);
        }

        internal static object ahsl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665348, 32);
        }

        internal static object ahsm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665380, 32);
        }

        internal static object ahsn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665412, 32);
        }

        internal static object ahth()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665444, 32);
        }

        internal static string ahtk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665476, 32);
        }

        internal static string ahtl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665508, 32);
        }

        internal static string ahtp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665540, 32);
        }

        internal static object ahub()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665572, 32);
        }

        internal static object ahud()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665604, 32);
        }

        internal static object ahvq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665636, 32);
        }

        internal static string ahvr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665668, 32);
        }

        internal static object ahvw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665700, 32);
        }

        internal static object ahwe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665732, 32);
        }

        internal static object ahww()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665764, 32);
        }

        internal static object ahwx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665796, 32);
        }

        internal static object ahwy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665828, 32);
        }

        internal static object ahxb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665860, 32);
        }

        internal static string ahyk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665892, 32);
        }

        internal static object ahyl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665924, 32);
        }

        internal static object ahym()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665956, 32);
        }

        internal static object ahys()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 665988, 32);
        }

        internal static object aias()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666020, 32);
        }

        internal static object aikb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666052, 32);
        }

        internal static object aikh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666084, 32);
        }

        internal static object aipr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666116, 32);
        }

        internal static object aips()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666148, 32);
        }

        internal static object aipt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666180, 32);
        }

        internal static object aipu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666212, 32);
        }

        internal static object aipv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666244, 32);
        }

        internal static object aipz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666276, 32);
        }

        internal static string aiqi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666308, 32);
        }

        internal static object aiqn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666340, 32);
        }

        internal static object aiqo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666372, 32);
        }

        internal static object airf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666404, 32);
        }

        internal static object airg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666436, 32);
        }

        internal static object airk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666468, 32);
        }

        internal static object airq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666500, 32);
        }

        internal static object airr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666532, 32);
        }

        internal static string airs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666564, 32);
        }

        internal static string airt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666596, 32);
        }

        internal static string airu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666628, 32);
        }

        internal static string airv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666660, 32);
        }

        internal static string airw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666692, 32);
        }

        internal static object airx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666724, 32);
        }

        internal static string airy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666756, 32);
        }

        internal static string airz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666788, 32);
        }

        internal static object aisa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666820, 32);
        }

        internal static object aisb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666852, 32);
        }

        internal static object aisc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666884, 32);
        }

        internal static string aisd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666916, 32);
        }

        internal static object aise()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666948, 32);
        }

        internal static object aisf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 666980, 32);
        }

        internal static object aisz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667012, 32);
        }

        internal static object aitc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667044, 32);
        }

        internal static object aitd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667076, 32);
        }

        internal static object aith()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667108, 32);
        }

        internal static object aitk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667140, 32);
        }

        internal static object aitm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667172, 32);
        }

        internal static object aitr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667204, 32);
        }

        internal static object aits()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667236, 32);
        }

        internal static object aiuy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667268, 32);
        }

        internal static object aiuz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667300, 32);
        }

        internal static object aiva()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667332, 32);
        }

        internal static object aivb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667364, 32);
        }

        internal static object aivc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667396, 32);
        }

        internal static object aivd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667428, 32);
        }

        internal static object aive()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667460, 32);
        }

        internal static object aivf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667492, 32);
        }

        internal static object aivg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667524, 32);
        }

        internal static object aivh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667556, 32);
        }

        internal static object aivj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667588, 32);
        }

        internal static object aivk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667620, 32);
        }

        internal static object aivl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667652, 32);
        }

        internal static object aivm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667684, 32);
        }

        internal static object aivn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667716, 32);
        }

        internal static object aivo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667748, 32);
        }

        internal static object aivp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667780, 32);
        }

        internal static object aivq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667812, 32);
        }

        internal static object aivr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667844, 32);
        }

        internal static object aivs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667876, 32);
        }

        internal static object aivt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667908, 32);
        }

        internal static object aivu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667940, 32);
        }

        internal static object aivv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 667972, 32);
        }

        internal static object aivw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668004, 32);
        }

        internal static object aiwd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668036, 32);
        }

        internal static object aiwe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668068, 32);
        }

        internal static object aiwf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668100, 32);
        }

        internal static object aiwg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668132, 32);
        }

        internal static object aiwh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668164, 32);
        }

        internal static object aiwi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668196, 32);
        }

        internal static object aiwj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668228, 32);
        }

        internal static object aiwk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668260, 32);
        }

        internal static object aiwl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668292, 32);
        }

        internal static object aiwm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668324, 32);
        }

        internal static object aiwn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668356, 32);
        }

        internal static object aiwo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668388, 32);
        }

        internal static object aiwp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668420, 32);
        }

        internal static object aiwq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668452, 32);
        }

        internal static object aiwr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668484, 32);
        }

        internal static object aiws()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668516, 32);
        }

        internal static object aixk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668548, 32);
        }

        internal static object aixm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668580, 32);
        }

        internal static object ajjb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668612, 32);
        }

        internal static string ajkq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668644, 32);
        }

        internal static object ajkr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668676, 32);
        }

        internal static object ajlw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668708, 32);
        }

        internal static object ajly()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668740, 32);
        }

        internal static object ajnz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668772, 32);
        }

        internal static object ajog()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668804, 32);
        }

        internal static object ajqb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668836, 32);
        }

        internal static object ajqd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668868, 32);
        }

        internal static object ajyt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668900, 32);
        }

        internal static object akab()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668932, 32);
        }

        internal static object akbh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668964, 32);
        }

        internal static object akou()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 668996, 32);
        }

        internal static object akwa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669028, 32);
        }

        internal static object akwb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669060, 32);
        }

        internal static object akyd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669092, 32);
        }

        internal static object akye()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669124, 32);
        }

        internal static object akyi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669156, 32);
        }

        internal static object akyj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669188, 32);
        }

        internal static object akym()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669220, 32);
        }

        internal static object akyn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669252, 32);
        }

        internal static object akyo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669284, 32);
        }

        internal static object akyp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669316, 32);
        }

        internal static object akyq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669348, 32);
        }

        internal static object akyr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669380, 32);
        }

        internal static object akys()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669412, 32);
        }

        internal static object akyt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669444, 32);
        }

        internal static object akyu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669476, 32);
        }

        internal static object akyv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669508, 32);
        }

        internal static object akyw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669540, 32);
        }

        internal static object akyx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669572, 32);
        }

        internal static object akyy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669604, 32);
        }

        internal static object akyz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669636, 32);
        }

        internal static object akza()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669668, 32);
        }

        internal static object akzb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669700, 32);
        }

        internal static object akzc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669732, 32);
        }

        internal static object akzd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669764, 32);
        }

        internal static object akze()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669796, 32);
        }

        internal static object akzf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669828, 32);
        }

        internal static object akzg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669860, 32);
        }

        internal static object akzh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669892, 32);
        }

        internal static object akzi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669924, 32);
        }

        internal static object akzj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669956, 32);
        }

        internal static object akzk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 669988, 32);
        }

        internal static object akzl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670020, 32);
        }

        internal static object akzm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670052, 32);
        }

        internal static object akzn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670084, 32);
        }

        internal static object akzo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670116, 32);
        }

        internal static object akzp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670148, 32);
        }

        internal static object akzq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670180, 32);
        }

        internal static object akzr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670212, 32);
        }

        internal static object akzs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670244, 32);
        }

        internal static object akzt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670276, 32);
        }

        internal static object akzu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670308, 32);
        }

        internal static object akzv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670340, 32);
        }

        internal static object akzw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670372, 32);
        }

        internal static object akzx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670404, 32);
        }

        internal static object akzy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670436, 32);
        }

        internal static object akzz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670468, 32);
        }

        internal static object alaa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670500, 32);
        }

        internal static object alab()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670532, 32);
        }

        internal static object alac()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670564, 32);
        }

        internal static object alad()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670596, 32);
        }

        internal static object alae()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670628, 32);
        }

        internal static object alaf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670660, 32);
        }

        internal static object alag()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670692, 32);
        }

        internal static object alah()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670724, 32);
        }

        internal static object alai()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670756, 32);
        }

        internal static object alaj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670788, 32);
        }

        internal static object alak()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670820, 32);
        }

        internal static object alal()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670852, 32);
        }

        internal static object alam()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670884, 32);
        }

        internal static object alan()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670916, 32);
        }

        internal static object alao()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670948, 32);
        }

        internal static object alap()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 670980, 32);
        }

        internal static object alaq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671012, 32);
        }

        internal static object alar()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671044, 32);
        }

        internal static object alas()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671076, 32);
        }

        internal static object alat()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671108, 32);
        }

        internal static object alau()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671140, 32);
        }

        internal static object alav()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671172, 32);
        }

        internal static object alaw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671204, 32);
        }

        internal static object alax()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671236, 32);
        }

        internal static object alay()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671268, 32);
        }

        internal static object alaz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671300, 32);
        }

        internal static object alba()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671332, 32);
        }

        internal static object albb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671364, 32);
        }

        internal static object albc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671396, 32);
        }

        internal static object albd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671428, 32);
        }

        internal static object albe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671460, 32);
        }

        internal static object albf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671492, 32);
        }

        internal static object albg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671524, 32);
        }

        internal static object albh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671556, 32);
        }

        internal static object albi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671588, 32);
        }

        internal static object albj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671620, 32);
        }

        internal static object albk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671652, 32);
        }

        internal static object albl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671684, 32);
        }

        internal static object albm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671716, 32);
        }

        internal static object albn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671748, 32);
        }

        internal static object albo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671780, 32);
        }

        internal static object albp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671812, 32);
        }

        internal static object albq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671844, 32);
        }

        internal static object albr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671876, 32);
        }

        internal static object albs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671908, 32);
        }

        internal static object albt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671940, 32);
        }

        internal static object albu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 671972, 32);
        }

        internal static object albv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672004, 32);
        }

        internal static string albw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672036, 32);
        }

        internal static object albx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672068, 32);
        }

        internal static object alby()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672100, 32);
        }

        internal static object alcd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672132, 32);
        }

        internal static object alce()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672164, 32);
        }

        internal static object alcf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672196, 32);
        }

        internal static object alcg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672228, 32);
        }

        internal static object alch()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672260, 32);
        }

        internal static object alci()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672292, 32);
        }

        internal static object alcj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672324, 32);
        }

        internal static object alck()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672356, 32);
        }

        internal static object alcl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672388, 32);
        }

        internal static object alcm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672420, 32);
        }

        internal static object alcn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672452, 32);
        }

        internal static object alco()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672484, 32);
        }

        internal static object alcp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672516, 32);
        }

        internal static object alcq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672548, 32);
        }

        internal static object alcr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672580, 32);
        }

        internal static object alcu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672612, 32);
        }

        internal static object alcv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672644, 32);
        }

        internal static object alcw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672676, 32);
        }

        internal static object alcx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672708, 32);
        }

        internal static object alcy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672740, 32);
        }

        internal static object alcz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672772, 32);
        }

        internal static object aldd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672804, 32);
        }

        internal static object alde()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672836, 32);
        }

        internal static object aldf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672868, 32);
        }

        internal static object aldg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672900, 32);
        }

        internal static object aldh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672932, 32);
        }

        internal static object aldi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672964, 32);
        }

        internal static object aldj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 672996, 32);
        }

        internal static object aldk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673028, 32);
        }

        internal static object aldl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673060, 32);
        }

        internal static object aldm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673092, 32);
        }

        internal static object aldn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673124, 32);
        }

        internal static object aldo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673156, 32);
        }

        internal static object aldp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673188, 32);
        }

        internal static object aldq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673220, 32);
        }

        internal static object aldr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673252, 32);
        }

        internal static object alds()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673284, 32);
        }

        internal static object aldt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673316, 32);
        }

        internal static object aldu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673348, 32);
        }

        internal static object aldv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673380, 32);
        }

        internal static object aldw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673412, 32);
        }

        internal static string aleb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673444, 32);
        }

        internal static string alec()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673476, 32);
        }

        internal static string aled()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673508, 32);
        }

        internal static object algc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673540, 32);
        }

        internal static object algs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673572, 32);
        }

        internal static object algt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673604, 32);
        }

        internal static object algu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673636, 32);
        }

        internal static object algv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673668, 32);
        }

        internal static object algw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673700, 32);
        }

        internal static object algx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673732, 32);
        }

        internal static object algy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673764, 32);
        }

        internal static object algz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673796, 32);
        }

        internal static object alha()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673828, 32);
        }

        internal static object alhb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673860, 32);
        }

        internal static object alhc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673892, 32);
        }

        internal static object alhd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673924, 32);
        }

        internal static object alhe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673956, 32);
        }

        internal static object alhf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 673988, 32);
        }

        internal static object alhg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674020, 32);
        }

        internal static object alhh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674052, 32);
        }

        internal static object alhi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674084, 32);
        }

        internal static object alhj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674116, 32);
        }

        internal static object alhk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674148, 32);
        }

        internal static object alhl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674180, 32);
        }

        internal static object alhm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674212, 32);
        }

        internal static object alhn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674244, 32);
        }

        internal static object alho()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674276, 32);
        }

        internal static object alhp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674308, 32);
        }

        internal static object alhq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674340, 32);
        }

        internal static object alhr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674372, 32);
        }

        internal static object alhs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674404, 32);
        }

        internal static object alht()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674436, 32);
        }

        internal static object alhu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674468, 32);
        }

        internal static object alhv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674500, 32);
        }

        internal static object alhw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674532, 32);
        }

        internal static object alhx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674564, 32);
        }

        internal static object alhy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674596, 32);
        }

        internal static object alhz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674628, 32);
        }

        internal static object alia()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674660, 32);
        }

        internal static object alib()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674692, 32);
        }

        internal static object alic()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674724, 32);
        }

        internal static object alid()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674756, 32);
        }

        internal static object alie()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674788, 32);
        }

        internal static object alif()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674820, 32);
        }

        internal static object alig()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674852, 32);
        }

        internal static object alih()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674884, 32);
        }

        internal static object alij()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674916, 32);
        }

        internal static object alik()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674948, 32);
        }

        internal static object alil()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 674980, 32);
        }

        internal static object alim()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675012, 32);
        }

        internal static object aliy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675044, 32);
        }

        internal static object alja()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675076, 32);
        }

        internal static object aljg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675108, 32);
        }

        internal static object aljh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675140, 32);
        }

        internal static object alji()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675172, 32);
        }

        internal static object aljj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675204, 32);
        }

        internal static object aljk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675236, 32);
        }

        internal static object aljl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675268, 32);
        }

        internal static object aljm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675300, 32);
        }

        internal static object aljn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675332, 32);
        }

        internal static object aljo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675364, 32);
        }

        internal static object aljp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675396, 32);
        }

        internal static object aljq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675428, 32);
        }

        internal static object aljr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675460, 32);
        }

        internal static object aljs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675492, 32);
        }

        internal static object aljt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675524, 32);
        }

        internal static object alju()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675556, 32);
        }

        internal static object aljv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675588, 32);
        }

        internal static object aljw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675620, 32);
        }

        internal static object aljx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675652, 32);
        }

        internal static object aljy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675684, 32);
        }

        internal static object aljz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675716, 32);
        }

        internal static object alka()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675748, 32);
        }

        internal static object alkb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675780, 32);
        }

        internal static object alkc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675812, 32);
        }

        internal static object alkd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675844, 32);
        }

        internal static object alke()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675876, 32);
        }

        internal static object alkf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675908, 32);
        }

        internal static object alkg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675940, 32);
        }

        internal static object alkh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 675972, 32);
        }

        internal static object alki()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676004, 32);
        }

        internal static object alkj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676036, 32);
        }

        internal static object alkk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676068, 32);
        }

        internal static object alkl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676100, 32);
        }

        internal static object alkm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676132, 32);
        }

        internal static object alkn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676164, 32);
        }

        internal static object alko()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676196, 32);
        }

        internal static object alkp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676228, 32);
        }

        internal static object alkq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676260, 32);
        }

        internal static object alkr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676292, 32);
        }

        internal static object alks()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676324, 32);
        }

        internal static object alkt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676356, 32);
        }

        internal static object alku()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676388, 32);
        }

        internal static object alkv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676420, 32);
        }

        internal static object alkw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676452, 32);
        }

        internal static object alkx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676484, 32);
        }

        internal static object alky()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676516, 32);
        }

        internal static object alkz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676548, 32);
        }

        internal static object alla()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676580, 32);
        }

        internal static object allb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676612, 32);
        }

        internal static object allc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676644, 32);
        }

        internal static object alld()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676676, 32);
        }

        internal static object alle()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676708, 32);
        }

        internal static object allf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676740, 32);
        }

        internal static object allg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676772, 32);
        }

        internal static object allh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676804, 32);
        }

        internal static object alli()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676836, 32);
        }

        internal static object allj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676868, 32);
        }

        internal static object allk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676900, 32);
        }

        internal static object alll()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676932, 32);
        }

        internal static object allm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676964, 32);
        }

        internal static object alln()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 676996, 32);
        }

        internal static object allo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677028, 32);
        }

        internal static object allp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677060, 32);
        }

        internal static object allq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677092, 32);
        }

        internal static object allr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677124, 32);
        }

        internal static object allz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677156, 32);
        }

        internal static object alma()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677188, 32);
        }

        internal static object almb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677220, 32);
        }

        internal static object almc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677252, 32);
        }

        internal static object alme()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677284, 32);
        }

        internal static object almf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677316, 32);
        }

        internal static object almk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677348, 32);
        }

        internal static object almm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677380, 32);
        }

        internal static object almn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677412, 32);
        }

        internal static object almo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677444, 32);
        }

        internal static object almp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677476, 32);
        }

        internal static object almq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677508, 32);
        }

        internal static object almr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677540, 32);
        }

        internal static object alms()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677572, 32);
        }

        internal static object almt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677604, 32);
        }

        internal static object almu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677636, 32);
        }

        internal static object almv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677668, 32);
        }

        internal static object almw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677700, 32);
        }

        internal static object almx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677732, 32);
        }

        internal static object almy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677764, 32);
        }

        internal static object almz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677796, 32);
        }

        internal static object alna()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677828, 32);
        }

        internal static object alnb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677860, 32);
        }

        internal static object alnc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677892, 32);
        }

        internal static object alnd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677924, 32);
        }

        internal static object alne()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677956, 32);
        }

        internal static object alnf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 677988, 32);
        }

        internal static object alng()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678020, 32);
        }

        internal static object alnh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678052, 32);
        }

        internal static object alni()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678084, 32);
        }

        internal static object alnj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678116, 32);
        }

        internal static object alnk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678148, 32);
        }

        internal static object alnl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678180, 32);
        }

        internal static object alnm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678212, 32);
        }

        internal static object alnn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678244, 32);
        }

        internal static object alno()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678276, 32);
        }

        internal static object alnp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678308, 32);
        }

        internal static object alnq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678340, 32);
        }

        internal static object alnr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678372, 32);
        }

        internal static object alns()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678404, 32);
        }

        internal static object alnt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678436, 32);
        }

        internal static object alnu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678468, 32);
        }

        internal static object alnv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678500, 32);
        }

        internal static object alnw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678532, 32);
        }

        internal static object alnx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678564, 32);
        }

        internal static object alny()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678596, 32);
        }

        internal static object alnz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678628, 32);
        }

        internal static object aloa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678660, 32);
        }

        internal static object alob()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678692, 32);
        }

        internal static object aloc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678724, 32);
        }

        internal static object alod()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678756, 32);
        }

        internal static object aloe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678788, 32);
        }

        internal static object alof()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678820, 32);
        }

        internal static object alog()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678852, 32);
        }

        internal static object aloh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678884, 32);
        }

        internal static object aloi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678916, 32);
        }

        internal static object aloj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678948, 32);
        }

        internal static object alok()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 678980, 32);
        }

        internal static object alol()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679012, 32);
        }

        internal static object alom()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679044, 32);
        }

        internal static object alon()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679076, 32);
        }

        internal static object aloo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679108, 32);
        }

        internal static object alop()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679140, 32);
        }

        internal static object aloq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679172, 32);
        }

        internal static object alou()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679204, 32);
        }

        internal static object alov()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679236, 32);
        }

        internal static object alow()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679268, 32);
        }

        internal static object alox()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679300, 32);
        }

        internal static object aloy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679332, 32);
        }

        internal static object aloz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679364, 32);
        }

        internal static object alpa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679396, 32);
        }

        internal static object alpb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679428, 32);
        }

        internal static object alpc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679460, 32);
        }

        internal static object alpd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679492, 32);
        }

        internal static object alpe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679524, 32);
        }

        internal static object alpf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679556, 32);
        }

        internal static object alpg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679588, 32);
        }

        internal static object alph()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679620, 32);
        }

        internal static object alpi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679652, 32);
        }

        internal static object alpj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679684, 32);
        }

        internal static object alpk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679716, 32);
        }

        internal static object alpl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679748, 32);
        }

        internal static object alpm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679780, 32);
        }

        internal static object alpn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679812, 32);
        }

        internal static object alpo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679844, 32);
        }

        internal static object alpp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679876, 32);
        }

        internal static object alpq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679908, 32);
        }

        internal static object alpr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679940, 32);
        }

        internal static object alps()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 679972, 32);
        }

        internal static object alpt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680004, 32);
        }

        internal static object alpu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680036, 32);
        }

        internal static object alpv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680068, 32);
        }

        internal static object alpw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680100, 32);
        }

        internal static object alpx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680132, 32);
        }

        internal static object alpy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680164, 32);
        }

        internal static object alqd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680196, 32);
        }

        internal static object alqe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680228, 32);
        }

        internal static object alqf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680260, 32);
        }

        internal static object alqg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680292, 32);
        }

        internal static object alqh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680324, 32);
        }

        internal static object alqi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680356, 32);
        }

        internal static object alqj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680388, 32);
        }

        internal static object alqk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680420, 32);
        }

        internal static object alql()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680452, 32);
        }

        internal static object alqm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680484, 32);
        }

        internal static object alqn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680516, 32);
        }

        internal static object alqo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680548, 32);
        }

        internal static object alqp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680580, 32);
        }

        internal static object alqv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680612, 32);
        }

        internal static object alqw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680644, 32);
        }

        internal static object alqx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680676, 32);
        }

        internal static object alqy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680708, 32);
        }

        internal static object alqz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680740, 32);
        }

        internal static object alra()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680772, 32);
        }

        internal static object alrb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680804, 32);
        }

        internal static object alrc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680836, 32);
        }

        internal static object alrd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680868, 32);
        }

        internal static object alre()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680900, 32);
        }

        internal static object alrf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680932, 32);
        }

        internal static object alrg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680964, 32);
        }

        internal static object alrh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 680996, 32);
        }

        internal static object alri()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681028, 32);
        }

        internal static object alrj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681060, 32);
        }

        internal static object alsd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681092, 32);
        }

        internal static object alse()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681124, 32);
        }

        internal static object alsf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681156, 32);
        }

        internal static object alsg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681188, 32);
        }

        internal static object alsn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681220, 32);
        }

        internal static object altc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681252, 32);
        }

        internal static object altd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681284, 32);
        }

        internal static object alte()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681316, 32);
        }

        internal static object altf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681348, 32);
        }

        internal static object altg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681380, 32);
        }

        internal static object alth()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681412, 32);
        }

        internal static object alti()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681444, 32);
        }

        internal static object altj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681476, 32);
        }

        internal static object aluz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681508, 32);
        }

        internal static object alva()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681540, 32);
        }

        internal static object alvb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681572, 32);
        }

        internal static object alvc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681604, 32);
        }

        internal static object alvd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681636, 32);
        }

        internal static object alve()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681668, 32);
        }

        internal static object alvf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681700, 32);
        }

        internal static object alvg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681732, 32);
        }

        internal static object alvh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681764, 32);
        }

        internal static object alvi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681796, 32);
        }

        internal static object alvj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681828, 32);
        }

        internal static object alvl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681860, 32);
        }

        internal static string alvm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681892, 32);
        }

        internal static object alvn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681924, 32);
        }

        internal static object alvo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681956, 32);
        }

        internal static string alvp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 681988, 32);
        }

        internal static object alvq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682020, 32);
        }

        internal static string alvr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682052, 32);
        }

        internal static object alwr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682084, 32);
        }

        internal static object alwu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682116, 32);
        }

        internal static object alxf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682148, 32);
        }

        internal static object alxg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682180, 32);
        }

        internal static object alxh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682212, 32);
        }

        internal static object alxi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682244, 32);
        }

        internal static object alxj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682276, 32);
        }

        internal static object alxk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682308, 32);
        }

        internal static string alxl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682340, 32);
        }

        internal static object alxq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682372, 32);
        }

        internal static object alxr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682404, 32);
        }

        internal static object alxs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682436, 32);
        }

        internal static object alxt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682468, 32);
        }

        internal static object alxu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682500, 32);
        }

        internal static object alxv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682532, 32);
        }

        internal static object alxw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682564, 32);
        }

        internal static object alxx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682596, 32);
        }

        internal static object alyc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682628, 32);
        }

        internal static object alyd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682660, 32);
        }

        internal static object alye()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682692, 32);
        }

        internal static object alyf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682724, 32);
        }

        internal static object alyg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682756, 32);
        }

        internal static string alyh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682788, 32);
        }

        internal static object alyl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682820, 32);
        }

        internal static object alzf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682852, 32);
        }

        internal static object alzg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682884, 32);
        }

        internal static object ambd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682916, 32);
        }

        internal static object ambf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682948, 32);
        }

        internal static object ambh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 682980, 32);
        }

        internal static object ambm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683012, 32);
        }

        internal static object ambn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683044, 32);
        }

        internal static object ambu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683076, 32);
        }

        internal static object ambv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683108, 32);
        }

        internal static object ambw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683140, 32);
        }

        internal static object ambx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683172, 32);
        }

        internal static object amby()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683204, 32);
        }

        internal static object ambz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683236, 32);
        }

        internal static object amca()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683268, 32);
        }

        internal static object amcb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683300, 32);
        }

        internal static object amcc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683332, 32);
        }

        internal static object amcd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683364, 32);
        }

        internal static object amce()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683396, 32);
        }

        internal static object amcf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683428, 32);
        }

        internal static object amcg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683460, 32);
        }

        internal static object amch()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683492, 32);
        }

        internal static object amci()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683524, 32);
        }

        internal static object amco()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683556, 32);
        }

        internal static object amcp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683588, 32);
        }

        internal static object amcr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683620, 32);
        }

        internal static object amcu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683652, 32);
        }

        internal static object amcy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683684, 32);
        }

        internal static object amdg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683716, 32);
        }

        internal static object amlz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683748, 32);
        }

        internal static object ampf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683780, 32);
        }

        internal static object ampk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683812, 32);
        }

        internal static object ampt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683844, 32);
        }

        internal static object ampu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683876, 32);
        }

        internal static object amqz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683908, 32);
        }

        internal static object amtu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683940, 32);
        }

        internal static object amtv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 683972, 32);
        }

        internal static object amtw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684004, 32);
        }

        internal static object amtx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684036, 32);
        }

        internal static object amty()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684068, 32);
        }

        internal static object amtz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684100, 32);
        }

        internal static object amua()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684132, 32);
        }

        internal static object amub()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684164, 32);
        }

        internal static object amuc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684196, 32);
        }

        internal static object amud()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684228, 32);
        }

        internal static object amue()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684260, 32);
        }

        internal static object amuf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684292, 32);
        }

        internal static object amug()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684324, 32);
        }

        internal static object amuh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684356, 32);
        }

        internal static object amui()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684388, 32);
        }

        internal static object amuj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684420, 32);
        }

        internal static object amuk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684452, 32);
        }

        internal static object amul()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684484, 32);
        }

        internal static object amum()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684516, 32);
        }

        internal static object amun()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684548, 32);
        }

        internal static object amuo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684580, 32);
        }

        internal static object amup()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684612, 32);
        }

        internal static object amuq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684644, 32);
        }

        internal static object amur()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684676, 32);
        }

        internal static object amus()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684708, 32);
        }

        internal static object amut()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684740, 32);
        }

        internal static object amuu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684772, 32);
        }

        internal static object amuv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684804, 32);
        }

        internal static object amuw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684836, 32);
        }

        internal static object amux()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684868, 32);
        }

        internal static object amuy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684900, 32);
        }

        internal static object amuz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684932, 32);
        }

        internal static object amva()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684964, 32);
        }

        internal static object amvb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 684996, 32);
        }

        internal static object amvc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685028, 32);
        }

        internal static object amvd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685060, 32);
        }

        internal static object amve()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685092, 32);
        }

        internal static object amvf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685124, 32);
        }

        internal static object amvg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685156, 32);
        }

        internal static object amvh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685188, 32);
        }

        internal static object amvi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685220, 32);
        }

        internal static object amvj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685252, 32);
        }

        internal static object amvk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685284, 32);
        }

        internal static object amvl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685316, 32);
        }

        internal static object amvm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685348, 32);
        }

        internal static object amvn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685380, 32);
        }

        internal static object amvo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685412, 32);
        }

        internal static object amvp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685444, 32);
        }

        internal static object amvq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685476, 32);
        }

        internal static object amvr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685508, 32);
        }

        internal static object amvs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685540, 32);
        }

        internal static object amvt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685572, 32);
        }

        internal static object amvu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685604, 32);
        }

        internal static object amvv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685636, 32);
        }

        internal static object amvw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685668, 32);
        }

        internal static object amvx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685700, 32);
        }

        internal static object amvy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685732, 32);
        }

        internal static object amvz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685764, 32);
        }

        internal static object amwa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685796, 32);
        }

        internal static object amwb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685828, 32);
        }

        internal static object amwc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685860, 32);
        }

        internal static object amwd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685892, 32);
        }

        internal static object amwe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685924, 32);
        }

        internal static object amwf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685956, 32);
        }

        internal static object amwg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 685988, 32);
        }

        internal static object amwh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686020, 32);
        }

        internal static object amwi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686052, 32);
        }

        internal static object amwj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686084, 32);
        }

        internal static object amwk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686116, 32);
        }

        internal static object amwl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686148, 32);
        }

        internal static object amwm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686180, 32);
        }

        internal static object amwn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686212, 32);
        }

        internal static object amwo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686244, 32);
        }

        internal static object amwp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686276, 32);
        }

        internal static object amwq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686308, 32);
        }

        internal static object amwr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686340, 32);
        }

        internal static object amws()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686372, 32);
        }

        internal static object amwt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686404, 32);
        }

        internal static object amwu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686436, 32);
        }

        internal static object amwv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686468, 32);
        }

        internal static object amww()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686500, 32);
        }

        internal static object amwx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686532, 32);
        }

        internal static object amwy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686564, 32);
        }

        internal static object amwz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686596, 32);
        }

        internal static object amxa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686628, 32);
        }

        internal static object amxb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686660, 32);
        }

        internal static object amxc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686692, 32);
        }

        internal static object amxd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686724, 32);
        }

        internal static object amxe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686756, 32);
        }

        internal static object amxf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686788, 32);
        }

        internal static object amxg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686820, 32);
        }

        internal static object amxh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686852, 32);
        }

        internal static object amxi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686884, 32);
        }

        internal static object amxj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686916, 32);
        }

        internal static object amxk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686948, 32);
        }

        internal static object amxl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 686980, 32);
        }

        internal static object amxm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687012, 32);
        }

        internal static object amxn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687044, 32);
        }

        internal static object amxo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687076, 32);
        }

        internal static object amxp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687108, 32);
        }

        internal static object amxq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687140, 32);
        }

        internal static object amxr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687172, 32);
        }

        internal static object amxs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687204, 32);
        }

        internal static object amxt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687236, 32);
        }

        internal static object amxu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687268, 32);
        }

        internal static object amxv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687300, 32);
        }

        internal static object amxw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687332, 32);
        }

        internal static object amxx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687364, 32);
        }

        internal static object amxy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687396, 32);
        }

        internal static object amxz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687428, 32);
        }

        internal static object amya()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687460, 32);
        }

        internal static object amyb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687492, 32);
        }

        internal static object amyc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687524, 32);
        }

        internal static object amyd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687556, 32);
        }

        internal static object amye()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687588, 32);
        }

        internal static object amyf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687620, 32);
        }

        internal static object amyg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687652, 32);
        }

        internal static object amyh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687684, 32);
        }

        internal static object amyi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687716, 32);
        }

        internal static object amyj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687748, 32);
        }

        internal static object amyk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687780, 32);
        }

        internal static object amyl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687812, 32);
        }

        internal static object amym()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687844, 32);
        }

        internal static object amyn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687876, 32);
        }

        internal static object amyo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687908, 32);
        }

        internal static object amyp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687940, 32);
        }

        internal static object amyq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 687972, 32);
        }

        internal static object amyr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688004, 32);
        }

        internal static object amys()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688036, 32);
        }

        internal static object amyt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688068, 32);
        }

        internal static object amyu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688100, 32);
        }

        internal static object amyv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688132, 32);
        }

        internal static object amyw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688164, 32);
        }

        internal static object amyx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688196, 32);
        }

        internal static object amyy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688228, 32);
        }

        internal static object amyz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688260, 32);
        }

        internal static object amza()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688292, 32);
        }

        internal static object amzb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688324, 32);
        }

        internal static object amzf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688356, 32);
        }

        internal static object amzh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688388, 32);
        }

        internal static object amzj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688420, 32);
        }

        internal static string amzw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688452, 32);
        }

        internal static object amzx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688484, 32);
        }

        internal static object amzz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688516, 32);
        }

        internal static object anad()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688548, 32);
        }

        internal static object anay()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688580, 32);
        }

        internal static object anaz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688612, 32);
        }

        internal static object anba()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688644, 32);
        }

        internal static object anbb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688676, 32);
        }

        internal static object anbg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688708, 32);
        }

        internal static object anbh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688740, 32);
        }

        internal static string anbm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688772, 32);
        }

        internal static object ancg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688804, 32);
        }

        internal static object ancn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688836, 32);
        }

        internal static object anco()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688868, 32);
        }

        internal static object ancp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688900, 32);
        }

        internal static object ancq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688932, 32);
        }

        internal static object ancr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688964, 32);
        }

        internal static object ancs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 688996, 32);
        }

        internal static object anct()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689028, 32);
        }

        internal static object ancu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689060, 32);
        }

        internal static object andl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689092, 32);
        }

        internal static object anee()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689124, 32);
        }

        internal static object anem()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689156, 32);
        }

        internal static object anen()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689188, 32);
        }

        internal static object aneo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689220, 32);
        }

        internal static object anep()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689252, 32);
        }

        internal static object aneq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689284, 32);
        }

        internal static object aner()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689316, 32);
        }

        internal static object anes()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689348, 32);
        }

        internal static object anet()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689380, 32);
        }

        internal static object aneu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689412, 32);
        }

        internal static object anev()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689444, 32);
        }

        internal static object anew()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689476, 32);
        }

        internal static object anex()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689508, 32);
        }

        internal static object aney()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689540, 32);
        }

        internal static object anez()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689572, 32);
        }

        internal static object anfa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689604, 32);
        }

        internal static object anfb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689636, 32);
        }

        internal static object anfc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689668, 32);
        }

        internal static object anfd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689700, 32);
        }

        internal static object anff()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689732, 32);
        }

        internal static object anfi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689764, 32);
        }

        internal static object anfj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689796, 32);
        }

        internal static object anfr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689828, 32);
        }

        internal static object anfs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689860, 32);
        }

        internal static string anft()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689892, 32);
        }

        internal static string anfu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689924, 32);
        }

        internal static object anfv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689956, 32);
        }

        internal static object anfw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 689988, 32);
        }

        internal static object anfx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690020, 32);
        }

        internal static object angc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690052, 32);
        }

        internal static object angd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690084, 32);
        }

        internal static object ange()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690116, 32);
        }

        internal static object angf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690148, 32);
        }

        internal static object angg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690180, 32);
        }

        internal static object angh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690212, 32);
        }

        internal static object angi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690244, 32);
        }

        internal static object angj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690276, 32);
        }

        internal static object angk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690308, 32);
        }

        internal static object angl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690340, 32);
        }

        internal static object angq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690372, 32);
        }

        internal static object angu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690404, 32);
        }

        internal static object angv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690436, 32);
        }

        internal static object anhc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690468, 32);
        }

        internal static object anhd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690500, 32);
        }

        internal static object anhh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690532, 32);
        }

        internal static object anhi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690564, 32);
        }

        internal static object anhu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690596, 32);
        }

        internal static object anig()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690628, 32);
        }

        internal static string anja()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690660, 32);
        }

        internal static string anjc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690692, 32);
        }

        internal static string anjj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690724, 32);
        }

        internal static object anjl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690756, 32);
        }

        internal static object anjm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690788, 32);
        }

        internal static object anjq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690820, 32);
        }

        internal static object anjr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690852, 32);
        }

        internal static object anjs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690884, 32);
        }

        internal static string ankh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690916, 32);
        }

        internal static object ankm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690948, 32);
        }

        internal static object anks()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 690980, 32);
        }

        internal static object ankt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691012, 32);
        }

        internal static object anlw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691044, 32);
        }

        internal static object anmd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691076, 32);
        }

        internal static object anna()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691108, 32);
        }

        internal static object annf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691140, 32);
        }

        internal static object anng()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691172, 32);
        }

        internal static object annh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691204, 32);
        }

        internal static object anni()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691236, 32);
        }

        internal static object annj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691268, 32);
        }

        internal static object annk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691300, 32);
        }

        internal static object annl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691332, 32);
        }

        internal static object annm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691364, 32);
        }

        internal static object annn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691396, 32);
        }

        internal static object anno()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691428, 32);
        }

        internal static string annu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691460, 32);
        }

        internal static string annv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691492, 32);
        }

        internal static string annw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691524, 32);
        }

        internal static string annx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691556, 32);
        }

        internal static object anoc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691588, 32);
        }

        internal static string anoh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691620, 32);
        }

        internal static object anoi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691652, 32);
        }

        internal static object anon()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691684, 32);
        }

        internal static object anos()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691716, 32);
        }

        internal static object anot()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691748, 32);
        }

        internal static object anou()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691780, 32);
        }

        internal static string anow()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691812, 32);
        }

        internal static object anox()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691844, 32);
        }

        internal static string anoy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691876, 32);
        }

        internal static object anpb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691908, 32);
        }

        internal static object anpc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691940, 32);
        }

        internal static object anpd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 691972, 32);
        }

        internal static object anpk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692004, 32);
        }

        internal static object anpp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692036, 32);
        }

        internal static object anpq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692068, 32);
        }

        internal static object anpr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692100, 32);
        }

        internal static object anps()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692132, 32);
        }

        internal static object anpt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692164, 32);
        }

        internal static object anpu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692196, 32);
        }

        internal static object anpv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692228, 32);
        }

        internal static object anpw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692260, 32);
        }

        internal static object anqd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692292, 32);
        }

        internal static object anqg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692324, 32);
        }

        internal static object anqj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692356, 32);
        }

        internal static object anqn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692388, 32);
        }

        internal static object anqp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692420, 32);
        }

        internal static object anqq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692452, 32);
        }

        internal static object anqr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692484, 32);
        }

        internal static object anqs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692516, 32);
        }

        internal static object anqt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692548, 32);
        }

        internal static object anqu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692580, 32);
        }

        internal static object anqv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692612, 32);
        }

        internal static object anqw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692644, 32);
        }

        internal static object anqx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692676, 32);
        }

        internal static object anqy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692708, 32);
        }

        internal static string anqz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692740, 32);
        }

        internal static object anra()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692772, 32);
        }

        internal static string anrb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692804, 32);
        }

        internal static string anrc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692836, 32);
        }

        internal static string anrd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692868, 32);
        }

        internal static string anre()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692900, 32);
        }

        internal static string anrf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692932, 32);
        }

        internal static string anrg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692964, 32);
        }

        internal static object anrh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 692996, 32);
        }

        internal static object anri()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693028, 32);
        }

        internal static object anrj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693060, 32);
        }

        internal static object anrk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693092, 32);
        }

        internal static object anrl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693124, 32);
        }

        internal static object anrm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693156, 32);
        }

        internal static object anrn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693188, 32);
        }

        internal static object anro()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693220, 32);
        }

        internal static object anrp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693252, 32);
        }

        internal static object anrq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693284, 32);
        }

        internal static object anrr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693316, 32);
        }

        internal static object anrs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693348, 32);
        }

        internal static object anrt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693380, 32);
        }

        internal static object anru()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693412, 32);
        }

        internal static object anrv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693444, 32);
        }

        internal static object anrw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693476, 32);
        }

        internal static object anrx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693508, 32);
        }

        internal static object anry()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693540, 32);
        }

        internal static object anrz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693572, 32);
        }

        internal static object ansa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693604, 32);
        }

        internal static object ansb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693636, 32);
        }

        internal static object ansc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693668, 32);
        }

        internal static object ansd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693700, 32);
        }

        internal static object anse()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693732, 32);
        }

        internal static object ansf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693764, 32);
        }

        internal static object ansg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693796, 32);
        }

        internal static object ansh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693828, 32);
        }

        internal static object ansi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693860, 32);
        }

        internal static object ansj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693892, 32);
        }

        internal static object ansk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693924, 32);
        }

        internal static object ansl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693956, 32);
        }

        internal static object ansm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 693988, 32);
        }

        internal static object ansn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694020, 32);
        }

        internal static object anso()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694052, 32);
        }

        internal static object ansp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694084, 32);
        }

        internal static object ansq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694116, 32);
        }

        internal static object ansr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694148, 32);
        }

        internal static object anss()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694180, 32);
        }

        internal static object anst()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694212, 32);
        }

        internal static object ansu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694244, 32);
        }

        internal static object ansv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694276, 32);
        }

        internal static object answ()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694308, 32);
        }

        internal static object ansx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694340, 32);
        }

        internal static object ansy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694372, 32);
        }

        internal static object ansz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694404, 32);
        }

        internal static object anta()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694436, 32);
        }

        internal static object antb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694468, 32);
        }

        internal static object antc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694500, 32);
        }

        internal static object antd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694532, 32);
        }

        internal static object ante()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694564, 32);
        }

        internal static object antf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694596, 32);
        }

        internal static object antg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694628, 32);
        }

        internal static object anth()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694660, 32);
        }

        internal static object anti()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694692, 32);
        }

        internal static object antj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694724, 32);
        }

        internal static object antk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694756, 32);
        }

        internal static object antl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694788, 32);
        }

        internal static object antm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694820, 32);
        }

        internal static object antn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694852, 32);
        }

        internal static object anto()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694884, 32);
        }

        internal static object antp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694916, 32);
        }

        internal static object antq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694948, 32);
        }

        internal static object antr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 694980, 32);
        }

        internal static object ants()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695012, 32);
        }

        internal static object antt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695044, 32);
        }

        internal static object antx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695076, 32);
        }

        internal static object antz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695108, 32);
        }

        internal static object anua()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695140, 32);
        }

        internal static object anub()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695172, 32);
        }

        internal static object anuc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695204, 32);
        }

        internal static object anud()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695236, 32);
        }

        internal static object anue()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695268, 32);
        }

        internal static object anuf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695300, 32);
        }

        internal static object anug()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695332, 32);
        }

        internal static object anuh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695364, 32);
        }

        internal static object anui()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695396, 32);
        }

        internal static object anuj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695428, 32);
        }

        internal static object anuk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695460, 32);
        }

        internal static object anul()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695492, 32);
        }

        internal static object anum()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695524, 32);
        }

        internal static string anun()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695556, 32);
        }

        internal static object anuo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695588, 32);
        }

        internal static object anup()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695620, 32);
        }

        internal static object anuq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695652, 32);
        }

        internal static object anur()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695684, 32);
        }

        internal static object anuu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695716, 32);
        }

        internal static object anvu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695748, 32);
        }

        internal static object anvv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695780, 32);
        }

        internal static object anvw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695812, 32);
        }

        internal static object anvx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695844, 32);
        }

        internal static object anvy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695876, 32);
        }

        internal static object anvz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695908, 32);
        }

        internal static object anwa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695940, 32);
        }

        internal static object anwb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 695972, 32);
        }

        internal static object anwc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696004, 32);
        }

        internal static object anwd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696036, 32);
        }

        internal static object anwe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696068, 32);
        }

        internal static object anwf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696100, 32);
        }

        internal static object anwg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696132, 32);
        }

        internal static object anwh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696164, 32);
        }

        internal static object anwi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696196, 32);
        }

        internal static object anwj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696228, 32);
        }

        internal static object anwk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696260, 32);
        }

        internal static object anwl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696292, 32);
        }

        internal static object anwm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696324, 32);
        }

        internal static object anwn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696356, 32);
        }

        internal static object anwo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696388, 32);
        }

        internal static object anwp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696420, 32);
        }

        internal static object anwq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696452, 32);
        }

        internal static object anwu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696484, 32);
        }

        internal static object anwv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696516, 32);
        }

        internal static object anxa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696548, 32);
        }

        internal static object anxb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696580, 32);
        }

        internal static object anxc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696612, 32);
        }

        internal static object anxd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696644, 32);
        }

        internal static object anxe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696676, 32);
        }

        internal static object anxf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696708, 32);
        }

        internal static object anxg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696740, 32);
        }

        internal static object anxh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696772, 32);
        }

        internal static object anxi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696804, 32);
        }

        internal static object anxj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696836, 32);
        }

        internal static object anxk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696868, 32);
        }

        internal static object anxl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696900, 32);
        }

        internal static object anxm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696932, 32);
        }

        internal static object anxn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696964, 32);
        }

        internal static object anxr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 696996, 32);
        }

        internal static object anye()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697028, 32);
        }

        internal static string anyf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697060, 32);
        }

        internal static object anym()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697092, 32);
        }

        internal static string anyx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697124, 32);
        }

        internal static object anze()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697156, 32);
        }

        internal static object anzf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697188, 32);
        }

        internal static string anzg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697220, 32);
        }

        internal static object anzh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697252, 32);
        }

        internal static object anzi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697284, 32);
        }

        internal static object anzj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697316, 32);
        }

        internal static object anzk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697348, 32);
        }

        internal static object anzl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697380, 32);
        }

        internal static object anzm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697412, 32);
        }

        internal static object anzx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697444, 32);
        }

        internal static object aoal()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697476, 32);
        }

        internal static object aoam()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697508, 32);
        }

        internal static object aoan()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697540, 32);
        }

        internal static object aoao()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697572, 32);
        }

        internal static object aoar()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697604, 32);
        }

        internal static object aoas()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697636, 32);
        }

        internal static object aoat()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697668, 32);
        }

        internal static object aoau()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697700, 32);
        }

        internal static object aoav()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697732, 32);
        }

        internal static object aoaw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697764, 32);
        }

        internal static object aoax()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697796, 32);
        }

        internal static object aoay()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697828, 32);
        }

        internal static object aoaz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697860, 32);
        }

        internal static object aoba()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697892, 32);
        }

        internal static string aobf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697924, 32);
        }

        internal static string aobg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697956, 32);
        }

        internal static object aobh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 697988, 32);
        }

        internal static string aocb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698020, 32);
        }

        internal static object aocd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698052, 32);
        }

        internal static object aoce()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698084, 32);
        }

        internal static string aocf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698116, 32);
        }

        internal static object aock()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698148, 32);
        }

        internal static object aocl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698180, 32);
        }

        internal static object aocm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698212, 32);
        }

        internal static object aocn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698244, 32);
        }

        internal static string aoco()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698276, 32);
        }

        internal static string aocp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698308, 32);
        }

        internal static object aocq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698340, 32);
        }

        internal static object aocr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698372, 32);
        }

        internal static object aode()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698404, 32);
        }

        internal static object aodg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698436, 32);
        }

        internal static object aodh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698468, 32);
        }

        internal static object aodi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698500, 32);
        }

        internal static object aodj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698532, 32);
        }

        internal static object aodk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698564, 32);
        }

        internal static object aodl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698596, 32);
        }

        internal static object aodm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698628, 32);
        }

        internal static object aodn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698660, 32);
        }

        internal static object aodo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698692, 32);
        }

        internal static object aodp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698724, 32);
        }

        internal static object aodq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698756, 32);
        }

        internal static object aodr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698788, 32);
        }

        internal static object aods()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698820, 32);
        }

        internal static object aodt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698852, 32);
        }

        internal static object aodu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698884, 32);
        }

        internal static object aodv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698916, 32);
        }

        internal static object aoep()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698948, 32);
        }

        internal static object aoeq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 698980, 32);
        }

        internal static object aoer()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699012, 32);
        }

        internal static object aoes()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699044, 32);
        }

        internal static object aoet()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699076, 32);
        }

        internal static object aoeu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699108, 32);
        }

        internal static object aoev()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699140, 32);
        }

        internal static object aoew()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699172, 32);
        }

        internal static object aoex()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699204, 32);
        }

        internal static object aoez()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699236, 32);
        }

        internal static object aofa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699268, 32);
        }

        internal static object aofb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699300, 32);
        }

        internal static object aofc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699332, 32);
        }

        internal static object aofd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699364, 32);
        }

        internal static object aofe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699396, 32);
        }

        internal static object aoff()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699428, 32);
        }

        internal static object aofg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699460, 32);
        }

        internal static object aofh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699492, 32);
        }

        internal static object aofi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699524, 32);
        }

        internal static object aofj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699556, 32);
        }

        internal static object aoht()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699588, 32);
        }

        internal static string aohu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699620, 32);
        }

        internal static string aohv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699652, 32);
        }

        internal static string aohw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699684, 32);
        }

        internal static string aohx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699716, 32);
        }

        internal static string aohy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699748, 32);
        }

        internal static string aohz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699780, 32);
        }

        internal static string aoib()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699812, 32);
        }

        internal static string aoic()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699844, 32);
        }

        internal static string aoid()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699876, 32);
        }

        internal static object aoie()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699908, 32);
        }

        internal static string aoif()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699940, 32);
        }

        internal static string aoig()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 699972, 32);
        }

        internal static string aoih()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700004, 32);
        }

        internal static object aoil()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700036, 32);
        }

        internal static object aoji()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700068, 32);
        }

        internal static object aojj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700100, 32);
        }

        internal static object aojx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700132, 32);
        }

        internal static object aoke()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700164, 32);
        }

        internal static object aolc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700196, 32);
        }

        internal static object aolf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700228, 32);
        }

        internal static object aolg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700260, 32);
        }

        internal static object aolq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700292, 32);
        }

        internal static object aolx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700324, 32);
        }

        internal static object aomf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700356, 32);
        }

        internal static object aonq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700388, 32);
        }

        internal static string aoov()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700420, 32);
        }

        internal static object aoox()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700452, 32);
        }

        internal static string aopi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700484, 32);
        }

        internal static string aopj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700516, 32);
        }

        internal static string aopk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700548, 32);
        }

        internal static object aoqa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700580, 32);
        }

        internal static object aoqb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700612, 32);
        }

        internal static object aoqk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700644, 32);
        }

        internal static object aoql()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700676, 32);
        }

        internal static object aoqm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700708, 32);
        }

        internal static object aoqn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700740, 32);
        }

        internal static object aoqo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700772, 32);
        }

        internal static object aoqp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700804, 32);
        }

        internal static object aoqq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700836, 32);
        }

        internal static object aoqr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700868, 32);
        }

        internal static object aoqs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700900, 32);
        }

        internal static object aoqt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700932, 32);
        }

        internal static object aoqu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700964, 32);
        }

        internal static object aoqv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 700996, 32);
        }

        internal static object aoqw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701028, 32);
        }

        internal static object aoqx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701060, 32);
        }

        internal static object aoqy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701092, 32);
        }

        internal static object aoqz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701124, 32);
        }

        internal static object aora()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701156, 32);
        }

        internal static object aore()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701188, 32);
        }

        internal static object aorf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701220, 32);
        }

        internal static object aorg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701252, 32);
        }

        internal static object aorh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701284, 32);
        }

        internal static object aori()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701316, 32);
        }

        internal static object aorj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701348, 32);
        }

        internal static object aork()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701380, 32);
        }

        internal static object aorl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701412, 32);
        }

        internal static object aorm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701444, 32);
        }

        internal static object aorn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701476, 32);
        }

        internal static object aoro()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701508, 32);
        }

        internal static object aorp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701540, 32);
        }

        internal static object aorq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701572, 32);
        }

        internal static object aorr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701604, 32);
        }

        internal static object aors()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701636, 32);
        }

        internal static object aort()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701668, 32);
        }

        internal static object aoru()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701700, 32);
        }

        internal static object aorv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701732, 32);
        }

        internal static object aorw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701764, 32);
        }

        internal static object aorx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701796, 32);
        }

        internal static object aory()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701828, 32);
        }

        internal static object aorz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701860, 32);
        }

        internal static object aosa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701892, 32);
        }

        internal static object aosb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701924, 32);
        }

        internal static object aosc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701956, 32);
        }

        internal static object aosd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 701988, 32);
        }

        internal static object aose()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702020, 32);
        }

        internal static object aosf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702052, 32);
        }

        internal static object aosg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702084, 32);
        }

        internal static object aosh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702116, 32);
        }

        internal static object aosi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702148, 32);
        }

        internal static object aosj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702180, 32);
        }

        internal static object aosk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702212, 32);
        }

        internal static object aosl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702244, 32);
        }

        internal static object aost()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702276, 32);
        }

        internal static object aosu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702308, 32);
        }

        internal static object aotl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702340, 32);
        }

        internal static object aouz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702372, 32);
        }

        internal static object aova()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702404, 32);
        }

        internal static object aovb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702436, 32);
        }

        internal static object aovy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702468, 32);
        }

        internal static object aovz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702500, 32);
        }

        internal static object aowa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702532, 32);
        }

        internal static object aowb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702564, 32);
        }

        internal static object aowk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702596, 32);
        }

        internal static object aoxb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702628, 32);
        }

        internal static object aoxr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702660, 32);
        }

        internal static object aoxs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702692, 32);
        }

        internal static object aoxt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702724, 32);
        }

        internal static object aoxu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702756, 32);
        }

        internal static object aoxv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702788, 32);
        }

        internal static object aoxw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702820, 32);
        }

        internal static object aoxx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702852, 32);
        }

        internal static object aoxy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702884, 32);
        }

        internal static object aoxz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702916, 32);
        }

        internal static object aoya()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702948, 32);
        }

        internal static object aoyb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 702980, 32);
        }

        internal static object aoyc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703012, 32);
        }

        internal static object aoyd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703044, 32);
        }

        internal static object aoye()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703076, 32);
        }

        internal static object aoyf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703108, 32);
        }

        internal static object aoyg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703140, 32);
        }

        internal static object aoyh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703172, 32);
        }

        internal static object aoyi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703204, 32);
        }

        internal static object aoyj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703236, 32);
        }

        internal static object aoyk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703268, 32);
        }

        internal static object aoyl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703300, 32);
        }

        internal static object aoym()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703332, 32);
        }

        internal static object aoyn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703364, 32);
        }

        internal static object aoyo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703396, 32);
        }

        internal static object aoyp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703428, 32);
        }

        internal static object aoyq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703460, 32);
        }

        internal static object aoyr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703492, 32);
        }

        internal static object aoys()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703524, 32);
        }

        internal static object aoyt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703556, 32);
        }

        internal static object aoyu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703588, 32);
        }

        internal static object aoyv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703620, 32);
        }

        internal static object aoyw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703652, 32);
        }

        internal static object aoyx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703684, 32);
        }

        internal static object aoyy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703716, 32);
        }

        internal static object aoyz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703748, 32);
        }

        internal static object aoza()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703780, 32);
        }

        internal static object aozb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703812, 32);
        }

        internal static object aozc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703844, 32);
        }

        internal static object aozd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703876, 32);
        }

        internal static object aoze()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703908, 32);
        }

        internal static object aozf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703940, 32);
        }

        internal static object aozg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 703972, 32);
        }

        internal static object aozh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704004, 32);
        }

        internal static object aozi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704036, 32);
        }

        internal static object aozj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704068, 32);
        }

        internal static object aozk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704100, 32);
        }

        internal static object aozl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704132, 32);
        }

        internal static object aozm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704164, 32);
        }

        internal static object aozn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704196, 32);
        }

        internal static object aozo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704228, 32);
        }

        internal static object aozp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704260, 32);
        }

        internal static object aozq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704292, 32);
        }

        internal static object aozr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704324, 32);
        }

        internal static object aozs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704356, 32);
        }

        internal static object apbr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704388, 32);
        }

        internal static object apix()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704420, 32);
        }

        internal static object apkt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704452, 32);
        }

        internal static object apkv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704484, 32);
        }

        internal static object apkx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704516, 32);
        }

        internal static object apky()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704548, 32);
        }

        internal static object apkz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704580, 32);
        }

        internal static object apla()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704612, 32);
        }

        internal static object aplb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704644, 32);
        }

        internal static object apld()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704676, 32);
        }

        internal static object aple()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704708, 32);
        }

        internal static object aplh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704740, 32);
        }

        internal static object aplj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704772, 32);
        }

        internal static object aplm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704804, 32);
        }

        internal static object apln()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704836, 32);
        }

        internal static object aplo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704868, 32);
        }

        internal static object aplp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704900, 32);
        }

        internal static object aplq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704932, 32);
        }

        internal static object aplr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704964, 32);
        }

        internal static object apls()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 704996, 32);
        }

        internal static object aplt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705028, 32);
        }

        internal static object aplu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705060, 32);
        }

        internal static object aplv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705092, 32);
        }

        internal static object aplw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705124, 32);
        }

        internal static object aplx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705156, 32);
        }

        internal static object aply()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705188, 32);
        }

        internal static object apmk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705220, 32);
        }

        internal static object apml()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705252, 32);
        }

        internal static object apmm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705284, 32);
        }

        internal static object apmn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705316, 32);
        }

        internal static object apmo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705348, 32);
        }

        internal static object apmp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705380, 32);
        }

        internal static object apmq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705412, 32);
        }

        internal static object apmr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705444, 32);
        }

        internal static object apms()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705476, 32);
        }

        internal static object apmt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705508, 32);
        }

        internal static object apmu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705540, 32);
        }

        internal static object apmv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705572, 32);
        }

        internal static object apmw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705604, 32);
        }

        internal static object apmx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705636, 32);
        }

        internal static object apmy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705668, 32);
        }

        internal static object apnf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705700, 32);
        }

        internal static object apng()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705732, 32);
        }

        internal static object apnh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705764, 32);
        }

        internal static object apni()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705796, 32);
        }

        internal static object arbj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705828, 32);
        }

        internal static object ariu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705860, 32);
        }

        internal static object ariw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705892, 32);
        }

        internal static object armu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705924, 32);
        }

        internal static object armv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705956, 32);
        }

        internal static object armw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 705988, 32);
        }

        internal static object armx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706020, 32);
        }

        internal static object army()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706052, 32);
        }

        internal static object armz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706084, 32);
        }

        internal static object arna()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706116, 32);
        }

        internal static object arnb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706148, 32);
        }

        internal static object arnc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706180, 32);
        }

        internal static object arph()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706212, 32);
        }

        internal static object arpi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706244, 32);
        }

        internal static object arpj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706276, 32);
        }

        internal static object arpk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706308, 32);
        }

        internal static object arpl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706340, 32);
        }

        internal static object arpm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706372, 32);
        }

        internal static object arpo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706404, 32);
        }

        internal static object arpp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706436, 32);
        }

        internal static object arqm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706468, 32);
        }

        internal static object arqn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706500, 32);
        }

        internal static object arqq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706532, 32);
        }

        internal static object arqr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706564, 32);
        }

        internal static object arqs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706596, 32);
        }

        internal static object arqt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706628, 32);
        }

        internal static object arqu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706660, 32);
        }

        internal static object arrk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706692, 32);
        }

        internal static object arrp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706724, 32);
        }

        internal static object arrq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706756, 32);
        }

        internal static object arsr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706788, 32);
        }

        internal static object arsx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706820, 32);
        }

        internal static object arth()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706852, 32);
        }

        internal static object arti()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706884, 32);
        }

        internal static object artj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706916, 32);
        }

        internal static object artm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706948, 32);
        }

        internal static object aruu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 706980, 32);
        }

        internal static object aruv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707012, 32);
        }

        internal static object aruw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707044, 32);
        }

        internal static object arux()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707076, 32);
        }

        internal static object aruy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707108, 32);
        }

        internal static object aruz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707140, 32);
        }

        internal static object arva()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707172, 32);
        }

        internal static object arvb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707204, 32);
        }

        internal static object arvc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707236, 32);
        }

        internal static object arvd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707268, 32);
        }

        internal static object arve()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707300, 32);
        }

        internal static object arvf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707332, 32);
        }

        internal static object arvg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707364, 32);
        }

        internal static object arvh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707396, 32);
        }

        internal static object arvl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707428, 32);
        }

        internal static object arvn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707460, 32);
        }

        internal static object arvo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707492, 32);
        }

        internal static object arvp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707524, 32);
        }

        internal static object arvq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707556, 32);
        }

        internal static object arvr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707588, 32);
        }

        internal static object arvs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707620, 32);
        }

        internal static object arvt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707652, 32);
        }

        internal static object arvy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707684, 32);
        }

        internal static object arwd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707716, 32);
        }

        internal static object asaq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707748, 32);
        }

        internal static object asar()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707780, 32);
        }

        internal static object asas()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707812, 32);
        }

        internal static object asat()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707844, 32);
        }

        internal static object asbe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707876, 32);
        }

        internal static object asbp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707908, 32);
        }

        internal static object asbq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707940, 32);
        }

        internal static object asbu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 707972, 32);
        }

        internal static object asck()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708004, 32);
        }

        internal static object aseo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708036, 32);
        }

        internal static object asft()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708068, 32);
        }

        internal static object asfv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708100, 32);
        }

        internal static object asfw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708132, 32);
        }

        internal static object asfx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708164, 32);
        }

        internal static object asgs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708196, 32);
        }

        internal static object asha()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708228, 32);
        }

        internal static object ashj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708260, 32);
        }

        internal static object ashk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708292, 32);
        }

        internal static object asjg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708324, 32);
        }

        internal static object asjk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708356, 32);
        }

        internal static object asjp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708388, 32);
        }

        internal static string asyw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708420, 32);
        }

        internal static string asyx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708452, 32);
        }

        internal static string asyy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708484, 32);
        }

        internal static string asyz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708516, 32);
        }

        internal static string asza()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708548, 32);
        }

        internal static string aszb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708580, 32);
        }

        internal static string aszc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708612, 32);
        }

        internal static string aszd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708644, 32);
        }

        internal static object ataz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708676, 32);
        }

        internal static object atbg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708708, 32);
        }

        internal static object atcb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708740, 32);
        }

        internal static object ated()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708772, 32);
        }

        internal static object atia()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708804, 32);
        }

        internal static object atib()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708836, 32);
        }

        internal static object aube()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708868, 32);
        }

        internal static object aubm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708900, 32);
        }

        internal static object aubn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708932, 32);
        }

        internal static object aubo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708964, 32);
        }

        internal static object aubp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 708996, 32);
        }

        internal static object aubq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709028, 32);
        }

        internal static object aujr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709060, 32);
        }

        internal static object auqt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709092, 32);
        }

        internal static object auqu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709124, 32);
        }

        internal static object auqv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709156, 32);
        }

        internal static object auqw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709188, 32);
        }

        internal static object auqx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709220, 32);
        }

        internal static object auqy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709252, 32);
        }

        internal static object auqz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709284, 32);
        }

        internal static object aura()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709316, 32);
        }

        internal static object aurb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709348, 32);
        }

        internal static object aurc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709380, 32);
        }

        internal static object ausg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709412, 32);
        }

        internal static object aush()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709444, 32);
        }

        internal static object auyq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709476, 32);
        }

        internal static object auyr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709508, 32);
        }

        internal static object auys()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709540, 32);
        }

        internal static object auzf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709572, 32);
        }

        internal static object auzg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709604, 32);
        }

        internal static object auzx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709636, 32);
        }

        internal static object auzy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709668, 32);
        }

        internal static object avcp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709700, 32);
        }

        internal static object avex()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709732, 32);
        }

        internal static object avey()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709764, 32);
        }

        internal static object avez()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709796, 32);
        }

        internal static object avfg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709828, 32);
        }

        internal static object avfh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709860, 32);
        }

        internal static object avfi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709892, 32);
        }

        internal static object avfk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709924, 32);
        }

        internal static object avfl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709956, 32);
        }

        internal static object avfm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 709988, 32);
        }

        internal static object avfn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710020, 32);
        }

        internal static object avfo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710052, 32);
        }

        internal static object avfp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710084, 32);
        }

        internal static object avfq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710116, 32);
        }

        internal static object avfr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710148, 32);
        }

        internal static object avfs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710180, 32);
        }

        internal static object avft()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710212, 32);
        }

        internal static object avfu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710244, 32);
        }

        internal static object avfv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710276, 32);
        }

        internal static object avfw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710308, 32);
        }

        internal static object avfx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710340, 32);
        }

        internal static object avfy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710372, 32);
        }

        internal static object avfz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710404, 32);
        }

        internal static object avga()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710436, 32);
        }

        internal static object avgb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710468, 32);
        }

        internal static object avgc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710500, 32);
        }

        internal static object avgz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710532, 32);
        }

        internal static object avha()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710564, 32);
        }

        internal static object avjh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710596, 32);
        }

        internal static object avlk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710628, 32);
        }

        internal static object avll()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710660, 32);
        }

        internal static object avlm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710692, 32);
        }

        internal static object avmb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710724, 32);
        }

        internal static object avmn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710756, 32);
        }

        internal static object avnd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710788, 32);
        }

        internal static object avof()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710820, 32);
        }

        internal static object avog()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710852, 32);
        }

        internal static object avok()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710884, 32);
        }

        internal static object avol()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710916, 32);
        }

        internal static object awcp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710948, 32);
        }

        internal static object awcs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 710980, 32);
        }

        internal static string awjy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711012, 32);
        }

        internal static string awjz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711044, 32);
        }

        internal static object awkj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711076, 32);
        }

        internal static object awkk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711108, 32);
        }

        internal static object awor()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711140, 32);
        }

        internal static object awot()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711172, 32);
        }

        internal static object awou()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711204, 32);
        }

        internal static object awoz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711236, 32);
        }

        internal static object awpa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711268, 32);
        }

        internal static object awpb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711300, 32);
        }

        internal static object awpc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711332, 32);
        }

        internal static object awpd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711364, 32);
        }

        internal static object awpe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711396, 32);
        }

        internal static object awpf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711428, 32);
        }

        internal static object awpg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711460, 32);
        }

        internal static object awue()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711492, 32);
        }

        internal static object awyh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711524, 32);
        }

        internal static object awyi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711556, 32);
        }

        internal static object awyj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711588, 32);
        }

        internal static object awyk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711620, 32);
        }

        internal static object awyl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711652, 32);
        }

        internal static object awym()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711684, 32);
        }

        internal static object awyn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711716, 32);
        }

        internal static object awyo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711748, 32);
        }

        internal static object awyp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711780, 32);
        }

        internal static object awyq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711812, 32);
        }

        internal static object awyt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711844, 32);
        }

        internal static object awyu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711876, 32);
        }

        internal static object awyv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711908, 32);
        }

        internal static object awyy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711940, 32);
        }

        internal static object awzd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 711972, 32);
        }

        internal static object awzh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712004, 32);
        }

        internal static object awzi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712036, 32);
        }

        internal static object awzj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712068, 32);
        }

        internal static object awzk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712100, 32);
        }

        internal static object awzl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712132, 32);
        }

        internal static object awzm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712164, 32);
        }

        internal static object awzn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712196, 32);
        }

        internal static object awzo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712228, 32);
        }

        internal static object awzp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712260, 32);
        }

        internal static object awzq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712292, 32);
        }

        internal static object awzr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712324, 32);
        }

        internal static object awzs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712356, 32);
        }

        internal static object awzt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712388, 32);
        }

        internal static object awzu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712420, 32);
        }

        internal static object awzv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712452, 32);
        }

        internal static object axcw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712484, 32);
        }

        internal static object axcx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712516, 32);
        }

        internal static object axdg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712548, 32);
        }

        internal static object axdh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712580, 32);
        }

        internal static object axdp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712612, 32);
        }

        internal static object axdq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712644, 32);
        }

        internal static object axdr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712676, 32);
        }

        internal static object axds()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712708, 32);
        }

        internal static object axdt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712740, 32);
        }

        internal static object axdu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712772, 32);
        }

        internal static object axgv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712804, 32);
        }

        internal static object axgw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712836, 32);
        }

        internal static object axgx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712868, 32);
        }

        internal static object axgy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712900, 32);
        }

        internal static object axie()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712932, 32);
        }

        internal static object axif()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712964, 32);
        }

        internal static object axig()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 712996, 32);
        }

        internal static object axih()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713028, 32);
        }

        internal static object axii()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713060, 32);
        }

        internal static object axij()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713092, 32);
        }

        internal static object axiv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713124, 32);
        }

        internal static object axiw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713156, 32);
        }

        internal static object axwg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713188, 32);
        }

        internal static object axwh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713220, 32);
        }

        internal static object axwi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713252, 32);
        }

        internal static object axwj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713284, 32);
        }

        internal static object axxe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713316, 32);
        }

        internal static object axxf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713348, 32);
        }

        internal static object ayac()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713380, 32);
        }

        internal static object ayad()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713412, 32);
        }

        internal static object ayae()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713444, 32);
        }

        internal static object ayai()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713476, 32);
        }

        internal static object ayaj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713508, 32);
        }

        internal static object ayak()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713540, 32);
        }

        internal static object ayal()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713572, 32);
        }

        internal static object ayam()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713604, 32);
        }

        internal static object ayan()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713636, 32);
        }

        internal static object ayao()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713668, 32);
        }

        internal static object ayap()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713700, 32);
        }

        internal static object ayaq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713732, 32);
        }

        internal static object ayar()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713764, 32);
        }

        internal static object ayas()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713796, 32);
        }

        internal static object ayat()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713828, 32);
        }

        internal static object ayau()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713860, 32);
        }

        internal static object ayav()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713892, 32);
        }

        internal static object ayaw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713924, 32);
        }

        internal static object ayax()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713956, 32);
        }

        internal static object ayay()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 713988, 32);
        }

        internal static object ayaz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714020, 32);
        }

        internal static object ayba()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714052, 32);
        }

        internal static object aybm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714084, 32);
        }

        internal static object aybn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714116, 32);
        }

        internal static object aybo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714148, 32);
        }

        internal static object aybp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714180, 32);
        }

        internal static object aybq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714212, 32);
        }

        internal static object aybr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714244, 32);
        }

        internal static object aybs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714276, 32);
        }

        internal static object aybt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714308, 32);
        }

        internal static object aybu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714340, 32);
        }

        internal static object aybv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714372, 32);
        }

        internal static object aybw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714404, 32);
        }

        internal static object aybx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714436, 32);
        }

        internal static object ayby()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714468, 32);
        }

        internal static object aybz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714500, 32);
        }

        internal static object ayca()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714532, 32);
        }

        internal static object aycb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714564, 32);
        }

        internal static object aydi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714596, 32);
        }

        internal static object aydj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714628, 32);
        }

        internal static object aydk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714660, 32);
        }

        internal static object aydl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714692, 32);
        }

        internal static object aydm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714724, 32);
        }

        internal static object aydn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714756, 32);
        }

        internal static object aydo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714788, 32);
        }

        internal static object aydp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714820, 32);
        }

        internal static object aydq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714852, 32);
        }

        internal static object aydr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714884, 32);
        }

        internal static object ayft()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714916, 32);
        }

        internal static object ayjk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714948, 32);
        }

        internal static object ayjl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 714980, 32);
        }

        internal static object ayjm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715012, 32);
        }

        internal static object ayjn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715044, 32);
        }

        internal static object ayjo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715076, 32);
        }

        internal static object ayjp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715108, 32);
        }

        internal static object ayjq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715140, 32);
        }

        internal static object ayjr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715172, 32);
        }

        internal static object ayjs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715204, 32);
        }

        internal static object ayjt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715236, 32);
        }

        internal static object ayju()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715268, 32);
        }

        internal static object ayjv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715300, 32);
        }

        internal static object ayjw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715332, 32);
        }

        internal static object ayjx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715364, 32);
        }

        internal static object ayjy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715396, 32);
        }

        internal static object ayjz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715428, 32);
        }

        internal static object ayka()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715460, 32);
        }

        internal static object aykb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715492, 32);
        }

        internal static object aykc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715524, 32);
        }

        internal static object aykd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715556, 32);
        }

        internal static object ayke()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715588, 32);
        }

        internal static object aykm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715620, 32);
        }

        internal static object ayko()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715652, 32);
        }

        internal static object aykp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715684, 32);
        }

        internal static object aykq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715716, 32);
        }

        internal static object aykr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715748, 32);
        }

        internal static object ayks()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715780, 32);
        }

        internal static object aykt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715812, 32);
        }

        internal static object ayku()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715844, 32);
        }

        internal static object aykv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715876, 32);
        }

        internal static object aykw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715908, 32);
        }

        internal static object aykx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715940, 32);
        }

        internal static object ayky()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 715972, 32);
        }

        internal static object aykz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716004, 32);
        }

        internal static object ayla()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716036, 32);
        }

        internal static object aylb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716068, 32);
        }

        internal static object aylc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716100, 32);
        }

        internal static object ayld()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716132, 32);
        }

        internal static object ayle()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716164, 32);
        }

        internal static object aylf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716196, 32);
        }

        internal static object aylg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716228, 32);
        }

        internal static object ayst()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716260, 32);
        }

        internal static object aysy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716292, 32);
        }

        internal static object aytf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716324, 32);
        }

        internal static object aytg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716356, 32);
        }

        internal static object ayth()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716388, 32);
        }

        internal static object ayto()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716420, 32);
        }

        internal static object aytq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716452, 32);
        }

        internal static object aytv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716484, 32);
        }

        internal static object aytw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716516, 32);
        }

        internal static object aytx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716548, 32);
        }

        internal static object ayxd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716580, 32);
        }

        internal static object ayye()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716612, 32);
        }

        internal static object ayyf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716644, 32);
        }

        internal static object ayyg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716676, 32);
        }

        internal static object azdq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716708, 32);
        }

        internal static object azdr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716740, 32);
        }

        internal static object azdt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716772, 32);
        }

        internal static object azdu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716804, 32);
        }

        internal static object azdv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716836, 32);
        }

        internal static object azer()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716868, 32);
        }

        internal static object azgj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716900, 32);
        }

        internal static object azgk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716932, 32);
        }

        internal static object azgl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716964, 32);
        }

        internal static object azgm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 716996, 32);
        }

        internal static object azgn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717028, 32);
        }

        internal static object azgp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717060, 32);
        }

        internal static object azje()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717092, 32);
        }

        internal static object azjg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717124, 32);
        }

        internal static object azjh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717156, 32);
        }

        internal static object azjs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717188, 32);
        }

        internal static object azkb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717220, 32);
        }

        internal static object azkc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717252, 32);
        }

        internal static object azkd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717284, 32);
        }

        internal static object azke()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717316, 32);
        }

        internal static object azkf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717348, 32);
        }

        internal static object azkg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717380, 32);
        }

        internal static object azkh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717412, 32);
        }

        internal static object azki()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717444, 32);
        }

        internal static object azlk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717476, 32);
        }

        internal static object azmo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717508, 32);
        }

        internal static object azmp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717540, 32);
        }

        internal static object azmq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717572, 32);
        }

        internal static object azmr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717604, 32);
        }

        internal static object azms()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717636, 32);
        }

        internal static object azmt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717668, 32);
        }

        internal static object azmu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717700, 32);
        }

        internal static object azmv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717732, 32);
        }

        internal static object azmw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717764, 32);
        }

        internal static object azmx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717796, 32);
        }

        internal static object azmy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717828, 32);
        }

        internal static object azmz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717860, 32);
        }

        internal static object azna()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717892, 32);
        }

        internal static object aznb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717924, 32);
        }

        internal static object aznc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717956, 32);
        }

        internal static object aznd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 717988, 32);
        }

        internal static object azne()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718020, 32);
        }

        internal static object aznf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718052, 32);
        }

        internal static object azng()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718084, 32);
        }

        internal static object aznh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718116, 32);
        }

        internal static object azni()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718148, 32);
        }

        internal static object aznj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718180, 32);
        }

        internal static object aznk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718212, 32);
        }

        internal static object aznl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718244, 32);
        }

        internal static object aznm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718276, 32);
        }

        internal static object aznn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718308, 32);
        }

        internal static object azno()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718340, 32);
        }

        internal static object aznp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718372, 32);
        }

        internal static object aznq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718404, 32);
        }

        internal static object aznr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718436, 32);
        }

        internal static object azns()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718468, 32);
        }

        internal static object aznt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718500, 32);
        }

        internal static object aznu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718532, 32);
        }

        internal static object aznv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718564, 32);
        }

        internal static object aznw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718596, 32);
        }

        internal static object aznx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718628, 32);
        }

        internal static object azny()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718660, 32);
        }

        internal static object aznz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718692, 32);
        }

        internal static object azoa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718724, 32);
        }

        internal static object azob()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718756, 32);
        }

        internal static object azoc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718788, 32);
        }

        internal static object azod()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718820, 32);
        }

        internal static object azoe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718852, 32);
        }

        internal static object azof()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718884, 32);
        }

        internal static object azog()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718916, 32);
        }

        internal static object azoh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718948, 32);
        }

        internal static object azoi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 718980, 32);
        }

        internal static object azxv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719012, 32);
        }

        internal static object bagy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719044, 32);
        }

        internal static object bahf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719076, 32);
        }

        internal static object bahq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719108, 32);
        }

        internal static object bakd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719140, 32);
        }

        internal static object bake()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719172, 32);
        }

        internal static object bakf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719204, 32);
        }

        internal static object bakg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719236, 32);
        }

        internal static object bakh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719268, 32);
        }

        internal static object baki()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719300, 32);
        }

        internal static object bakj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719332, 32);
        }

        internal static object wy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719364, 32);
        }

        internal static object xmy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719396, 32);
        }

        internal static object xtk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719428, 32);
        }

        internal static object xuu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719460, 32);
        }

        internal static object yae()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719492, 32);
        }

        internal static object ydh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719524, 32);
        }

        internal static object yew()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719556, 32);
        }

        internal static object yey()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719588, 32);
        }

        internal static object yfa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719620, 32);
        }

        internal static object yff()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719652, 32);
        }

        internal static object yfr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719684, 32);
        }

        internal static object yfv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719716, 32);
        }

        internal static object yfw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719748, 32);
        }

        internal static object yfx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719780, 32);
        }

        internal static object yfy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719812, 32);
        }

        internal static object yge()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719844, 32);
        }

        internal static object ygg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719876, 32);
        }

        internal static object ygp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719908, 32);
        }

        internal static object ygs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719940, 32);
        }

        internal static object yho()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 719972, 32);
        }

        internal static object yhp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720004, 32);
        }

        internal static object yhq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720036, 32);
        }

        internal static object yhr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720068, 32);
        }

        internal static object yhs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720100, 32);
        }

        internal static object yhu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720132, 32);
        }

        internal static object yhv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720164, 32);
        }

        internal static object yhx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720196, 32);
        }

        internal static object yhy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720228, 32);
        }

        internal static object yia()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720260, 32);
        }

        internal static object yib()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720292, 32);
        }

        internal static object yic()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720324, 32);
        }

        internal static object yik()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720356, 32);
        }

        internal static object yim()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720388, 32);
        }

        internal static object yjb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720420, 32);
        }

        internal static object yjg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720452, 32);
        }

        internal static object yjk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720484, 32);
        }

        internal static object yjo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720516, 32);
        }

        internal static object yjq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720548, 32);
        }

        internal static object yju()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720580, 32);
        }

        internal static object yjy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720612, 32);
        }

        internal static object yke()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720644, 32);
        }

        internal static string ykj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720676, 32);
        }

        internal static string ykk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720708, 32);
        }

        internal static object ykl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720740, 32);
        }

        internal static string ykr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720772, 32);
        }

        internal static object ykt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720804, 32);
        }

        internal static string ykv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720836, 32);
        }

        internal static object yky()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720868, 32);
        }

        internal static object ykz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720900, 32);
        }

        internal static string yla()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720932, 32);
        }

        internal static string ylb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720964, 32);
        }

        internal static string ylc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 720996, 32);
        }

        internal static string ylf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721028, 32);
        }

        internal static object yli()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721060, 32);
        }

        internal static object ylj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721092, 32);
        }

        internal static object ylk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721124, 32);
        }

        internal static object yll()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721156, 32);
        }

        internal static object ylm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721188, 32);
        }

        internal static object yln()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721220, 32);
        }

        internal static object ylo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721252, 32);
        }

        internal static object ylp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721284, 32);
        }

        internal static object ylq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721316, 32);
        }

        internal static string ylr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721348, 32);
        }

        internal static string yls()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721380, 32);
        }

        internal static string ylt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721412, 32);
        }

        internal static string ylu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721444, 32);
        }

        internal static string ylv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721476, 32);
        }

        internal static string ylw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721508, 32);
        }

        internal static object ylx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721540, 32);
        }

        internal static object ylz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721572, 32);
        }

        internal static object yma()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721604, 32);
        }

        internal static string ymb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721636, 32);
        }

        internal static object ymd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721668, 32);
        }

        internal static object yme()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721700, 32);
        }

        internal static object ymg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721732, 32);
        }

        internal static object ymi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721764, 32);
        }

        internal static object ymk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721796, 32);
        }

        internal static object ymn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721828, 32);
        }

        internal static object ymo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721860, 32);
        }

        internal static object ymq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721892, 32);
        }

        internal static object ymr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721924, 32);
        }

        internal static object yms()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721956, 32);
        }

        internal static object ymt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 721988, 32);
        }

        internal static object ymu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722020, 32);
        }

        internal static object ymv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722052, 32);
        }

        internal static object ymw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722084, 32);
        }

        internal static string ynt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722116, 32);
        }

        internal static string ynu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722148, 32);
        }

        internal static string ynv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722180, 32);
        }

        internal static string ynw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722212, 32);
        }

        internal static object ynx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722244, 32);
        }

        internal static object yny()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722276, 32);
        }

        internal static object ynz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722308, 32);
        }

        internal static object yoa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722340, 32);
        }

        internal static object yob()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722372, 32);
        }

        internal static object yov()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722404, 32);
        }

        internal static object yoz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722436, 32);
        }

        internal static object ypb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722468, 32);
        }

        internal static object ypc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722500, 32);
        }

        internal static object ype()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722532, 32);
        }

        internal static object ypi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722564, 32);
        }

        internal static object ypm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722596, 32);
        }

        internal static object ypt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722628, 32);
        }

        internal static object ypy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722660, 32);
        }

        internal static object yqb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722692, 32);
        }

        internal static object yqd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722724, 32);
        }

        internal static object yqk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722756, 32);
        }

        internal static object yru()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722788, 32);
        }

        internal static object yrw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722820, 32);
        }

        internal static object ysb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722852, 32);
        }

        internal static object ysc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722884, 32);
        }

        internal static object yse()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722916, 32);
        }

        internal static object yss()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722948, 32);
        }

        internal static object yst()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 722980, 32);
        }

        internal static object ysu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723012, 32);
        }

        internal static object ysv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723044, 32);
        }

        internal static object ysw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723076, 32);
        }

        internal static object ysx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723108, 32);
        }

        internal static object ysy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723140, 32);
        }

        internal static object ysz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723172, 32);
        }

        internal static object yta()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723204, 32);
        }

        internal static object ytc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723236, 32);
        }

        internal static object ytd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723268, 32);
        }

        internal static object yte()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723300, 32);
        }

        internal static object ytf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723332, 32);
        }

        internal static object yti()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723364, 32);
        }

        internal static object yve()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723396, 32);
        }

        internal static object yxn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723428, 32);
        }

        internal static object yxo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723460, 32);
        }

        internal static object yxw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723492, 32);
        }

        internal static object yyd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723524, 32);
        }

        internal static object yyh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723556, 32);
        }

        internal static object yyi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723588, 32);
        }

        internal static object yyk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723620, 32);
        }

        internal static object yym()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723652, 32);
        }

        internal static object yyr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723684, 32);
        }

        internal static object yys()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723716, 32);
        }

        internal static object yyu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723748, 32);
        }

        internal static object yyw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723780, 32);
        }

        internal static string yyy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723812, 32);
        }

        internal static string yyz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723844, 32);
        }

        internal static string yza()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723876, 32);
        }

        internal static string yzb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723908, 32);
        }

        internal static string yzc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723940, 32);
        }

        internal static string yzf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 723972, 32);
        }

        internal static string yzg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724004, 32);
        }

        internal static string yzh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724036, 32);
        }

        internal static object yzk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724068, 32);
        }

        internal static object yzl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724100, 32);
        }

        internal static object yzm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724132, 32);
        }

        internal static object yzn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724164, 32);
        }

        internal static object yzr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724196, 32);
        }

        internal static object yzs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724228, 32);
        }

        internal static object yzt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724260, 32);
        }

        internal static object yzu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724292, 32);
        }

        internal static object zak()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724324, 32);
        }

        internal static object zal()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724356, 32);
        }

        internal static object zam()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724388, 32);
        }

        internal static object zan()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724420, 32);
        }

        internal static object zao()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724452, 32);
        }

        internal static object zap()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724484, 32);
        }

        internal static object zax()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724516, 32);
        }

        internal static object zbf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724548, 32);
        }

        internal static object zmx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724580, 32);
        }

        internal static object zoq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724612, 32);
        }

        internal static object zos()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724644, 32);
        }

        internal static object zpn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724676, 32);
        }

        internal static object zqd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724708, 32);
        }

        internal static object zqi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724740, 32);
        }

        internal static object zqj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724772, 32);
        }

        internal static object ztf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724804, 32);
        }

        internal static object zzm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 724836, 32);
        }

        internal static object goca()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726052, 32);
        }

        internal static object gocb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726084, 32);
        }

        internal static object gocc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726116, 32);
        }

        internal static object gocd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726148, 32);
        }

        internal static object PointFormat()
        {
            return "#,0";
        }

        internal static string aawj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726212, 32);
        }

        internal static string aaye()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726244, 32);
        }

        internal static string aiiw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726276, 32);
        }

        internal static object atoc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726308, 32);
        }

        internal static string atod()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726340, 32);
        }

        internal static string atoe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726372, 32);
        }

        internal static string atoh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726404, 32);
        }

        internal static string atoi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726436, 32);
        }

        internal static object atoj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726468, 32);
        }

        internal static string atok()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726500, 32);
        }

        internal static string atol()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726532, 32);
        }

        internal static string atom()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726564, 32);
        }

        internal static object aton()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726596, 32);
        }

        internal static string atou()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726628, 32);
        }

        internal static string atov()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726660, 32);
        }

        internal static object atow()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726692, 32);
        }

        internal static object atox()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726724, 32);
        }

        internal static string atoy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726756, 32);
        }

        internal static object aupk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726788, 32);
        }

        internal static object aupl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726820, 32);
        }

        internal static object aupm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726852, 32);
        }

        internal static object aupn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726884, 32);
        }

        internal static object aupo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 726916, 32);
        }

        internal static object gzqb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727012, 32);
        }

        internal static object gzqc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727044, 32);
        }

        internal static object gzqd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727076, 32);
        }

        internal static object gzqe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727108, 32);
        }

        internal static object ahiq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727140, 32);
        }

        internal static object ahjr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727172, 32);
        }

        internal static object ajkc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727204, 32);
        }

        internal static object alze()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727236, 32);
        }

        internal static object alzp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727268, 32);
        }

        internal static object alzq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727300, 32);
        }

        internal static object alzr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727332, 32);
        }

        internal static object alzs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727364, 32);
        }

        internal static object amac()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727396, 32);
        }

        internal static object amae()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727428, 32);
        }

        internal static object amag()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727460, 32);
        }

        internal static object amlv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727492, 32);
        }

        internal static object anap()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727524, 32);
        }

        internal static object angm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727556, 32);
        }

        internal static object angn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727588, 32);
        }

        internal static object ango()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727620, 32);
        }

        internal static object angp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727652, 32);
        }

        internal static object angr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727684, 32);
        }

        internal static object angs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727716, 32);
        }

        internal static object angt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727748, 32);
        }

        internal static object angw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727780, 32);
        }

        internal static object anha()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727812, 32);
        }

        internal static object anhb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727844, 32);
        }

        internal static object anhe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727876, 32);
        }

        internal static object anhf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727908, 32);
        }

        internal static object anhg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727940, 32);
        }

        internal static object anjt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 727972, 32);
        }

        internal static object ankx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728004, 32);
        }

        internal static object anky()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728036, 32);
        }

        internal static object ankz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728068, 32);
        }

        internal static object anla()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728100, 32);
        }

        internal static object anlb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728132, 32);
        }

        internal static object anlc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728164, 32);
        }

        internal static object anld()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728196, 32);
        }

        internal static object anle()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728228, 32);
        }

        internal static object anlf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728260, 32);
        }

        internal static object anlg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728292, 32);
        }

        internal static object anlh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728324, 32);
        }

        internal static object anli()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728356, 32);
        }

        internal static object anlj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728388, 32);
        }

        internal static object anlv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728420, 32);
        }

        internal static object anlx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728452, 32);
        }

        internal static object anly()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728484, 32);
        }

        internal static object anlz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728516, 32);
        }

        internal static object anme()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728548, 32);
        }

        internal static object anmg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728580, 32);
        }

        internal static object anmh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728612, 32);
        }

        internal static object anmi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728644, 32);
        }

        internal static object anmj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728676, 32);
        }

        internal static object anmk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728708, 32);
        }

        internal static object anml()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728740, 32);
        }

        internal static object anmm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728772, 32);
        }

        internal static object anmn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728804, 32);
        }

        internal static object anmo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728836, 32);
        }

        internal static object anmp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728868, 32);
        }

        internal static object anmq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728900, 32);
        }

        internal static object anmr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728932, 32);
        }

        internal static object anms()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728964, 32);
        }

        internal static object anmt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 728996, 32);
        }

        internal static object anmu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729028, 32);
        }

        internal static object anmv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729060, 32);
        }

        internal static object anmw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729092, 32);
        }

        internal static object anmx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729124, 32);
        }

        internal static object anob()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729156, 32);
        }

        internal static object anom()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729188, 32);
        }

        internal static object anqc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729220, 32);
        }

        internal static object anqe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729252, 32);
        }

        internal static object anqf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729284, 32);
        }

        internal static object anqh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729316, 32);
        }

        internal static object anqi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729348, 32);
        }

        internal static object anqk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729380, 32);
        }

        internal static object anql()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729412, 32);
        }

        internal static object anqm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729444, 32);
        }

        internal static object anqo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729476, 32);
        }

        internal static object anus()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729508, 32);
        }

        internal static object anuv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729540, 32);
        }

        internal static object anuw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729572, 32);
        }

        internal static object anuz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729604, 32);
        }

        internal static object anva()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729636, 32);
        }

        internal static object anvb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729668, 32);
        }

        internal static object anvm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729700, 32);
        }

        internal static object anvn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729732, 32);
        }

        internal static object anvo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729764, 32);
        }

        internal static object anvp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729796, 32);
        }

        internal static object anvq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729828, 32);
        }

        internal static object anvr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729860, 32);
        }

        internal static object anvs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729892, 32);
        }

        internal static object anyg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729924, 32);
        }

        internal static object aocs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729956, 32);
        }

        internal static object aoct()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 729988, 32);
        }

        internal static object aocu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730020, 32);
        }

        internal static object aocv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730052, 32);
        }

        internal static object aocw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730084, 32);
        }

        internal static object aocx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730116, 32);
        }

        internal static object aocy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730148, 32);
        }

        internal static object aocz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730180, 32);
        }

        internal static object aoda()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730212, 32);
        }

        internal static object aodb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730244, 32);
        }

        internal static object aodc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730276, 32);
        }

        internal static object aodd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730308, 32);
        }

        internal static object aodf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730340, 32);
        }

        internal static object aodw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730372, 32);
        }

        internal static object aodx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730404, 32);
        }

        internal static object aody()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730436, 32);
        }

        internal static object aodz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730468, 32);
        }

        internal static object aoea()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730500, 32);
        }

        internal static object aoeb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730532, 32);
        }

        internal static object aoec()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730564, 32);
        }

        internal static object aoed()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730596, 32);
        }

        internal static object aoee()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730628, 32);
        }

        internal static object aoef()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730660, 32);
        }

        internal static object aoeg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730692, 32);
        }

        internal static object aoeh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730724, 32);
        }

        internal static object aoek()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730756, 32);
        }

        internal static object aoel()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730788, 32);
        }

        internal static object aoem()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730820, 32);
        }

        internal static object aoen()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730852, 32);
        }

        internal static object aoeo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730884, 32);
        }

        internal static object aopl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730916, 32);
        }

        internal static object aopm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730948, 32);
        }

        internal static object aopn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 730980, 32);
        }

        internal static object aopo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731012, 32);
        }

        internal static object aopp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731044, 32);
        }

        internal static object aopq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731076, 32);
        }

        internal static object aopr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731108, 32);
        }

        internal static object aops()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731140, 32);
        }

        internal static object aopt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731172, 32);
        }

        internal static object aopu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731204, 32);
        }

        internal static object aopv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731236, 32);
        }

        internal static object aopw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731268, 32);
        }

        internal static object aopx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731300, 32);
        }

        internal static object aopy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731332, 32);
        }

        internal static object aopz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731364, 32);
        }

        internal static object apdn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731396, 32);
        }

        internal static object apdo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731428, 32);
        }

        internal static object apds()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731460, 32);
        }

        internal static object apdt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731492, 32);
        }

        internal static object apdu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731524, 32);
        }

        internal static object apdv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731556, 32);
        }

        internal static object aper()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731588, 32);
        }

        internal static object apes()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731620, 32);
        }

        internal static object apfa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731652, 32);
        }

        internal static object apfb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731684, 32);
        }

        internal static object apfc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731716, 32);
        }

        internal static object apfy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731748, 32);
        }

        internal static object apfz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731780, 32);
        }

        internal static object apgc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731812, 32);
        }

        internal static object apgd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731844, 32);
        }

        internal static object apge()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731876, 32);
        }

        internal static object apgf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731908, 32);
        }

        internal static object apgg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731940, 32);
        }

        internal static object apgh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 731972, 32);
        }

        internal static object apgi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732004, 32);
        }

        internal static object apgj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732036, 32);
        }

        internal static object apgk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732068, 32);
        }

        internal static object apgl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732100, 32);
        }

        internal static object apgm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732132, 32);
        }

        internal static object apgs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732164, 32);
        }

        internal static object apgt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732196, 32);
        }

        internal static object apgu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732228, 32);
        }

        internal static object apgv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732260, 32);
        }

        internal static object apgw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732292, 32);
        }

        internal static object apgx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732324, 32);
        }

        internal static object apgy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732356, 32);
        }

        internal static object apgz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732388, 32);
        }

        internal static object apha()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732420, 32);
        }

        internal static object aphb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732452, 32);
        }

        internal static object aphc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732484, 32);
        }

        internal static object aphh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732516, 32);
        }

        internal static object aphi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732548, 32);
        }

        internal static object aphj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732580, 32);
        }

        internal static object aphk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732612, 32);
        }

        internal static object aphl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732644, 32);
        }

        internal static object aphm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732676, 32);
        }

        internal static object aphn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732708, 32);
        }

        internal static object apho()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732740, 32);
        }

        internal static object aphp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732772, 32);
        }

        internal static object aphq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732804, 32);
        }

        internal static object aphr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732836, 32);
        }

        internal static object aphs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732868, 32);
        }

        internal static object apht()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732900, 32);
        }

        internal static object aphu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732932, 32);
        }

        internal static object aphv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732964, 32);
        }

        internal static object aphw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 732996, 32);
        }

        internal static object aphx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733028, 32);
        }

        internal static object aphy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733060, 32);
        }

        internal static object aphz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733092, 32);
        }

        internal static object apia()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733124, 32);
        }

        internal static object apib()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733156, 32);
        }

        internal static object apic()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733188, 32);
        }

        internal static object apid()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733220, 32);
        }

        internal static object apie()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733252, 32);
        }

        internal static object apif()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733284, 32);
        }

        internal static object apig()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733316, 32);
        }

        internal static object apih()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733348, 32);
        }

        internal static object apii()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733380, 32);
        }

        internal static object apij()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733412, 32);
        }

        internal static object apik()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733444, 32);
        }

        internal static object apil()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733476, 32);
        }

        internal static object apim()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733508, 32);
        }

        internal static object apin()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733540, 32);
        }

        internal static object apio()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733572, 32);
        }

        internal static object apip()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733604, 32);
        }

        internal static object apiq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733636, 32);
        }

        internal static object apir()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733668, 32);
        }

        internal static object apis()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733700, 32);
        }

        internal static object apit()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733732, 32);
        }

        internal static object apiu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733764, 32);
        }

        internal static object apiv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733796, 32);
        }

        internal static object yot()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733828, 32);
        }

        internal static object yow()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733860, 32);
        }

        internal static object yvs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733892, 32);
        }

        internal static object yxs()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733924, 32);
        }

        internal static object goce()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733956, 32);
        }

        internal static object gocf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 733988, 32);
        }

        internal static object gxbca()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 734020, 32);
        }

        internal static object gxbcb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 734052, 32);
        }

        internal static object gxbcc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 734084, 32);
        }

        internal static object gtaa()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 734148, 32);
        }

        internal static object gtab()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 734180, 32);
        }

        internal static object gxban()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 734628, 32);
        }

        internal static object gxbao()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 734660, 32);
        }

        internal static object gxbbf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 735204, 32);
        }

        internal static object gxbbg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 735236, 32);
        }

        internal static object gzqf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743044, 32);
        }

        internal static object goap()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743204, 32);
        }

        internal static object aaod()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743268, 32);
        }

        internal static object aaoe()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743300, 32);
        }

        internal static object abgj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743332, 32);
        }

        internal static object abgk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743364, 32);
        }

        internal static object abgl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743396, 32);
        }

        internal static object aceh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743428, 32);
        }

        internal static object acej()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743460, 32);
        }

        internal static string aeap()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743492, 32);
        }

        internal static string aefo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743524, 32);
        }

        internal static object ahti()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743556, 32);
        }

        internal static object ahtj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743588, 32);
        }

        internal static object ahwc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743620, 32);
        }

        internal static object aioc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743652, 32);
        }

        internal static object akxt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743684, 32);
        }

        internal static object akxu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743716, 32);
        }

        internal static object arlh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743748, 32);
        }

        internal static object asbi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743780, 32);
        }

        internal static object asbj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743812, 32);
        }

        internal static object asbk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743844, 32);
        }

        internal static object asbl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743876, 32);
        }

        internal static object asgk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743908, 32);
        }

        internal static object asgl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743940, 32);
        }

        internal static object asgm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 743972, 32);
        }

        internal static object asgn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744004, 32);
        }

        internal static object asgo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744036, 32);
        }

        internal static object auiy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744068, 32);
        }

        internal static object aulo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744100, 32);
        }

        internal static object aulp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744132, 32);
        }

        internal static object aulq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744164, 32);
        }

        internal static object aulr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744196, 32);
        }

        internal static object aune()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744228, 32);
        }

        internal static object aunf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744260, 32);
        }

        internal static object aung()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744292, 32);
        }

        internal static object aunl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744324, 32);
        }

        internal static object aunm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744356, 32);
        }

        internal static object auof()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744388, 32);
        }

        internal static string auog()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744420, 32);
        }

        internal static object gtac()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744452, 32);
        }

        internal static object gtad()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744484, 32);
        }

        internal static object gtaf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744548, 32);
        }

        internal static object gtag()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744580, 32);
        }

        internal static object gtah()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744612, 32);
        }

        internal static object gtai()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744644, 32);
        }

        internal static object gtaj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744676, 32);
        }

        internal static object gtak()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744708, 32);
        }

        internal static object gtal()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744740, 32);
        }

        internal static object yiu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744772, 32);
        }

        internal static object gyaak()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744804, 32);
        }

        internal static object gyaal()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744836, 32);
        }

        internal static object gocg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744868, 32);
        }

        internal static object goch()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744900, 32);
        }

        internal static object goci()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 744964, 32);
        }

        internal static object gxbch()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 745028, 32);
        }

        internal static object gxbci()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 745060, 32);
        }

        internal static object gxbcj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 745092, 32);
        }

        internal static object gxbck()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 745124, 32);
        }

        internal static object gtam()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 745508, 32);
        }

        internal static object aaon()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 745860, 32);
        }

        internal static object aaoo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 745892, 32);
        }

        internal static object aekv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 745924, 32);
        }

        internal static object agka()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 745956, 32);
        }

        internal static object agkb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 745988, 32);
        }

        internal static object agkc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746020, 32);
        }

        internal static object agkd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746052, 32);
        }

        internal static object agke()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746084, 32);
        }

        internal static object aguy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746116, 32);
        }

        internal static object aguz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746148, 32);
        }

        internal static object agyd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746180, 32);
        }

        internal static object arll()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746212, 32);
        }

        internal static object arpq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746244, 32);
        }

        internal static object arpr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746276, 32);
        }

        internal static object arps()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746308, 32);
        }

        internal static object arpt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746340, 32);
        }

        internal static object arpu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746372, 32);
        }

        internal static object arpv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746404, 32);
        }

        internal static object arpw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746436, 32);
        }

        internal static object arpx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746468, 32);
        }

        internal static object arvw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746500, 32);
        }

        internal static object arvx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746532, 32);
        }

        internal static object arwr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746564, 32);
        }

        internal static object arws()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746596, 32);
        }

        internal static object arwt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746628, 32);
        }

        internal static object arxc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746660, 32);
        }

        internal static object arxk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746692, 32);
        }

        internal static object arxr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746724, 32);
        }

        internal static object arzo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746756, 32);
        }

        internal static object asbv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746788, 32);
        }

        internal static object ascw()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746820, 32);
        }

        internal static object ascx()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746852, 32);
        }

        internal static object ascy()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746884, 32);
        }

        internal static object ascz()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746916, 32);
        }

        internal static object asda()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746948, 32);
        }

        internal static object asdb()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 746980, 32);
        }

        internal static object asdc()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747012, 32);
        }

        internal static object asdd()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747044, 32);
        }

        internal static object asde()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747076, 32);
        }

        internal static object asdf()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747108, 32);
        }

        internal static object asdg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747140, 32);
        }

        internal static object asdh()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747172, 32);
        }

        internal static object asdi()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747204, 32);
        }

        internal static object asdj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747236, 32);
        }

        internal static object asdk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747268, 32);
        }

        internal static object asdl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747300, 32);
        }

        internal static object asdm()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747332, 32);
        }

        internal static object asdn()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747364, 32);
        }

        internal static object asdo()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747396, 32);
        }

        internal static object asdp()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747428, 32);
        }

        internal static object asdq()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747460, 32);
        }

        internal static object asdr()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747492, 32);
        }

        internal static object asds()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747524, 32);
        }

        internal static object ased()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747556, 32);
        }

        internal static object asee()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747588, 32);
        }

        internal static object asef()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747620, 32);
        }

        internal static object aseg()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 747652, 32);
        }

        // The Shift_JIS code page the spreadsheet's export files are written in.
        internal static string CPCODE_SJIS
        {
            get { return "shift_jis"; }
        }

        internal static string SPREADSHEET_0001
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 747812, 32); }
        }

        internal static string SPREADSHEET_0002
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 747844, 32); }
        }

        internal static string SPREADSHEET_0003
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 747876, 32); }
        }

        internal static string SPREADSHEET_0004
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 747908, 32); }
        }

        internal static string SPREADSHEET_0005
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 747940, 32); }
        }

        internal static string SPREADSHEET_0006
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 747972, 32); }
        }

        internal static string SPREADSHEET_0007
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748004, 32); }
        }

        internal static string SPREADSHEET_0008
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748036, 32); }
        }

        internal static string SPREADSHEET_0009
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748068, 32); }
        }

        internal static string SPREADSHEET_0010
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748100, 32); }
        }

        internal static string SPREADSHEET_00101
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748132, 32); }
        }

        internal static string SPREADSHEET_00106
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748164, 32); }
        }

        internal static string SPREADSHEET_0011
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748196, 32); }
        }

        internal static string SPREADSHEET_0012
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748228, 32); }
        }

        internal static string SPREADSHEET_0013
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748260, 32); }
        }

        internal static string SPREADSHEET_0014
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748292, 32); }
        }

        internal static string SPREADSHEET_0015
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748324, 32); }
        }

        internal static string SPREADSHEET_0016
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748356, 32); }
        }

        internal static string SPREADSHEET_0017
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748388, 32); }
        }

        internal static string SPREADSHEET_0018
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748420, 32); }
        }

        internal static string SPREADSHEET_0019
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748452, 32); }
        }

        internal static string SPREADSHEET_0020
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748484, 32); }
        }

        internal static string SPREADSHEET_0021
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748516, 32); }
        }

        internal static string SPREADSHEET_0022
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748548, 32); }
        }

        internal static string SPREADSHEET_0023
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748580, 32); }
        }

        internal static string SPREADSHEET_0024
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748612, 32); }
        }

        internal static string SPREADSHEET_0025
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748644, 32); }
        }

        internal static string SPREADSHEET_0026
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748676, 32); }
        }

        internal static string SPREADSHEET_0027
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748708, 32); }
        }

        internal static string SPREADSHEET_0028
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748740, 32); }
        }

        internal static string SPREADSHEET_0029
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748772, 32); }
        }

        internal static string SPREADSHEET_0030
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748804, 32); }
        }

        internal static string SPREADSHEET_0031
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748836, 32); }
        }

        internal static string SPREADSHEET_0033
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748868, 32); }
        }

        internal static string SPREADSHEET_0034
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748900, 32); }
        }

        internal static string SPREADSHEET_0035
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748932, 32); }
        }

        internal static string SPREADSHEET_0036
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748964, 32); }
        }

        internal static string SPREADSHEET_0037
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 748996, 32); }
        }

        internal static string SPREADSHEET_0038
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749028, 32); }
        }

        internal static string SPREADSHEET_0039
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749060, 32); }
        }

        internal static string SPREADSHEET_00395
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749092, 32); }
        }

        internal static string SPREADSHEET_00396
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749124, 32); }
        }

        internal static string SPREADSHEET_00398
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749156, 32); }
        }

        internal static string SPREADSHEET_0040
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749188, 32); }
        }

        internal static string SPREADSHEET_0041
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749220, 32); }
        }

        internal static string SPREADSHEET_0042
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749252, 32); }
        }

        internal static string SPREADSHEET_0043
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749284, 32); }
        }

        internal static string SPREADSHEET_0044
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749316, 32); }
        }

        internal static string SPREADSHEET_0045
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749348, 32); }
        }

        internal static string SPREADSHEET_0046
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749380, 32); }
        }

        internal static string SPREADSHEET_0047
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749412, 32); }
        }

        internal static string SPREADSHEET_0048
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749444, 32); }
        }

        internal static string SPREADSHEET_0049
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749476, 32); }
        }

        internal static string SPREADSHEET_0050
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749508, 32); }
        }

        internal static string SPREADSHEET_0051
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749540, 32); }
        }

        internal static string SPREADSHEET_0052
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749572, 32); }
        }

        internal static string SPREADSHEET_0053
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749604, 32); }
        }

        internal static string SPREADSHEET_0054
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749636, 32); }
        }

        internal static string SPREADSHEET_0055
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749668, 32); }
        }

        internal static string SPREADSHEET_0056
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749700, 32); }
        }

        internal static string SPREADSHEET_0057
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749732, 32); }
        }

        internal static string SPREADSHEET_0058
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749764, 32); }
        }

        internal static string SPREADSHEET_0059
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749796, 32); }
        }

        internal static string SPREADSHEET_0060
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749828, 32); }
        }

        internal static string SPREADSHEET_0061
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749860, 32); }
        }

        internal static string SPREADSHEET_0062
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749892, 32); }
        }

        internal static string SPREADSHEET_0063
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749924, 32); }
        }

        internal static string SPREADSHEET_0064
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749956, 32); }
        }

        internal static string SPREADSHEET_0065
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 749988, 32); }
        }

        internal static string SPREADSHEET_0067
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750020, 32); }
        }

        internal static string SPREADSHEET_0068
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750052, 32); }
        }

        internal static string SPREADSHEET_0069
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750084, 32); }
        }

        internal static string SPREADSHEET_0070
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750116, 32); }
        }

        internal static string SPREADSHEET_0071
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750148, 32); }
        }

        internal static string SPREADSHEET_0072
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750180, 32); }
        }

        internal static string SPREADSHEET_0073
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750212, 32); }
        }

        internal static string SPREADSHEET_0074
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750244, 32); }
        }

        internal static string SPREADSHEET_0075
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750276, 32); }
        }

        internal static string SPREADSHEET_0077
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750308, 32); }
        }

        internal static string SPREADSHEET_0078
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750340, 32); }
        }

        internal static string SPREADSHEET_0079
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750372, 32); }
        }

        internal static string SPREADSHEET_0080
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750404, 32); }
        }

        internal static string SPREADSHEET_0081
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750436, 32); }
        }

        internal static string SPREADSHEET_00812
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750468, 32); }
        }

        internal static string SPREADSHEET_0082
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750500, 32); }
        }

        internal static string SPREADSHEET_0083
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750532, 32); }
        }

        internal static string SPREADSHEET_0084
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750564, 32); }
        }

        internal static string SPREADSHEET_0085
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750596, 32); }
        }

        internal static string SPREADSHEET_0121
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750628, 32); }
        }

        internal static string SPREADSHEET_0122
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750660, 32); }
        }

        internal static string SPREADSHEET_0123
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750692, 32); }
        }

        internal static string SPREADSHEET_0124
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750724, 32); }
        }

        internal static string SPREADSHEET_0125
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750756, 32); }
        }

        internal static string SPREADSHEET_0126
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750788, 32); }
        }

        internal static string SPREADSHEET_0127
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750820, 32); }
        }

        internal static string SPREADSHEET_0128
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750852, 32); }
        }

        internal static string SPREADSHEET_0129
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750884, 32); }
        }

        internal static string SPREADSHEET_0130
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750916, 32); }
        }

        internal static string SPREADSHEET_0131
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750948, 32); }
        }

        internal static string SPREADSHEET_0132
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 750980, 32); }
        }

        internal static string SPREADSHEET_0133
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 751012, 32); }
        }

        internal static string SPREADSHEET_0134
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 751044, 32); }
        }

        internal static string SYSTEM_MSG_0005
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 751076, 32); }
        }

        internal static string SYSTEM_MSG_0078
        {
            get { return ((System.Text.Encoding)trx).GetString((byte[])trw, 751108, 32); }
        }

        internal static object aebj()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 751140, 32);
        }

        internal static object aebk()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 751172, 32);
        }

        internal static object aebl()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 751204, 32);
        }

        internal static object aebt()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 751236, 32);
        }

        internal static object aebu()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 751268, 32);
        }

        internal static object aebv()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 751300, 32);
        }

        internal static object gxbco()
        {
            return ((System.Text.Encoding)trx).GetString((byte[])trw, 751588, 32);
        }
    }
}
