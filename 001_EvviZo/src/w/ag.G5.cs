using System.Data;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    // The accounting screens' names for clinic options (DialogAccountCertificate reads them as SystemSetting):
    // each is a flag column of the clinic option row; without the column it is off.
    internal static partial class ag
    {
        // ポイントを使う
        internal static bool IsPointEnabled()
        {
            return ClinicOptionFlag(Conversions.ToString(global::g.kk.g5pa()));
        }

        // カード払いの見出しを「電子マネー」にする
        internal static bool IsCardCaptionAlt()
        {
            return ClinicOptionFlag(Conversions.ToString(global::g.kk.g5pb()));
        }

        // 預り金の入力欄へ自動でフォーカスする
        internal static bool IsAutoFocusCalc()
        {
            return ClinicOptionFlag(Conversions.ToString(global::g.kk.g5pc()));
        }

        private static bool ClinicOptionFlag(string column)
        {
            LoadClinicOptionFromDB();
            DataTable table = ag.ё.GetOptionTable();
            if (table == null || table.Rows.Count == 0 || !table.Columns.Contains(column))
            {
                return false;
            }
            return Conversions.ToBoolean(table.Rows[0][column]);
        }
    }
}
