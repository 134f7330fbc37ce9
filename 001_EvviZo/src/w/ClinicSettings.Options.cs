using System.Data;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    // The option switches and settings the screens read, in the shape of their siblings in ag: those of the
    // settings text (OptionOn, GetSettingValue) and the flag columns of the clinic option row.
    internal static partial class ClinicSettings
    {
        // EPARK reception list instead of the plain visitor list.
        internal static bool IsUseEparkReception()
        {
            return OptionOn((string)global::g.kk.gzqb());
        }

        // すごだせCR連携
        internal static bool IsUseSugodaseCR()
        {
            return OptionOn((string)global::g.kk.gzqc());
        }

        // ラボクオールCR連携
        internal static bool IsUseLaboQualCR()
        {
            return OptionOn((string)global::g.kk.gzqd());
        }

        // ペピイ連携
        internal static bool IsUsePeppy()
        {
            return OptionOn((string)global::g.kk.gzqe());
        }

        private static bool OptionOn(string key)
        {
            string text = GetSettingValue(key);
            bool enabled = false;
            if (Operators.CompareString(text, "", false) != 0)
            {
                text = Strings.StrConv(text, VbStrConv.Narrow, 0).ToLower();
                enabled = Operators.CompareString(text, (string)global::g.kk.aabi(), false) == 0;
            }
            return enabled;
        }

        // Print the chip number's second part after the first.
        internal static bool IsChipNoTwoParts()
        {
            return OptionOn((string)global::g.kk.gtam());
        }

        // F4 starts the card-reader input tool on the customer screen.
        internal static bool IsUseCardReaderF4()
        {
            return OptionOn((string)global::g.kk.gtaf());
        }

        // Export folder of the customer CSV (リージアス).
        internal static string GetCustCsvExportFolder()
        {
            return GetSettingValue((string)global::g.kk.gtag());
        }

        // VitaCR link: on when an output is set; 1 sends on a customer change.
        internal static bool IsUseVitaCR()
        {
            return GetVitaCROutput() > 0;
        }

        internal static bool IsOutputVitaCR_ByCustChange()
        {
            return GetVitaCROutput() == 1;
        }

        internal static bool IsUseVitaCR_VFile()
        {
            return OptionOn((string)global::g.kk.gtah());
        }

        internal static bool IsUseCustFaceFile()
        {
            return OptionOn((string)global::g.kk.gtai());
        }

        internal static bool IsUseCloudflare()
        {
            return OptionOn((string)global::g.kk.gtaj());
        }

        // Up/Down in the pet list scrolls without reloading the pet at each step.
        internal static bool IsPetListScrollOnly()
        {
            return OptionOn((string)global::g.kk.gtak());
        }

        // Customer numbers are numbered (their number of digits is limited).
        internal static bool IsCustNoDigitLimited()
        {
            return OptionOn((string)global::g.kk.gtal());
        }

        // Time limit handed to the web connector of the online insurance requests.
        internal static int GetWebConnectorTimeLimit()
        {
            int number = 0;
            string text = GetSettingValue((string)global::g.kk.gxbck()).Trim();
            if (Versioned.IsNumeric(text))
            {
                number = Conversions.ToInteger(text);
            }
            return number;
        }

        // The clinic option row enables the F12 function; without the column it stays off.
        internal static bool IsF12FunctionEnabled()
        {
            return ClinicOptionFlag(Conversions.ToString(global::g.kk.gocd()));
        }

        // The clinic option row says whether the Petcone (Aqua receipt) link is used; without the column it is not.
        internal static bool IsUsePetcone()
        {
            return ClinicOptionFlag(Conversions.ToString(global::g.kk.gocf()));
        }

        // The accounting screens' names for clinic options (DialogAccountCertificate reads them as SystemSetting):
        // each is a flag column of the clinic option row; without the column it is off.
        // ポイントを使う
        internal static bool IsPointEnabled()
        {
            return ClinicOptionFlag(Conversions.ToString(global::g.kk.gxbca()));
        }

        // カード払いの見出しを「電子マネー」にする
        internal static bool IsCardCaptionAlt()
        {
            return ClinicOptionFlag(Conversions.ToString(global::g.kk.gxbcb()));
        }

        // 預り金の入力欄へ自動でフォーカスする
        internal static bool IsAutoFocusCalc()
        {
            return ClinicOptionFlag(Conversions.ToString(global::g.kk.gxbcc()));
        }

        private static bool ClinicOptionFlag(string column)
        {
            LoadClinicOptionFromDB();
            DataTable table = ClinicSettings.Impl.GetOptionTable();
            if (table == null || table.Rows.Count == 0 || !table.Columns.Contains(column))
            {
                return false;
            }
            return Conversions.ToBoolean(table.Rows[0][column]);
        }
    }
}
