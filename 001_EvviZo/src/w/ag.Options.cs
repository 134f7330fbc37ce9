using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    // Option switches read by the reception screen (and the customer screen), in the shape of
    // their siblings in ag.5.cs.
    internal static partial class ag
    {
        // EPARK reception list instead of the plain visitor list.
        internal static bool xje()
        {
            return OptionOn((string)global::g.kk.gzqb());
        }

        // すごだせCR連携
        internal static bool xis()
        {
            return OptionOn((string)global::g.kk.gzqc());
        }

        // ラボクオールCR連携
        internal static bool xix()
        {
            return OptionOn((string)global::g.kk.gzqd());
        }

        // ペピイ連携
        internal static bool xjc()
        {
            return OptionOn((string)global::g.kk.gzqe());
        }

        private static bool OptionOn(string key)
        {
            string text = t(key);
            bool enabled = false;
            if (Operators.CompareString(text, "", false) != 0)
            {
                text = Strings.StrConv(text, VbStrConv.Narrow, 0).ToLower();
                enabled = Operators.CompareString(text, (string)global::g.kk.aabi(), false) == 0;
            }
            return enabled;
        }
    }
}
