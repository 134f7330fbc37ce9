using Microsoft.VisualBasic;
using System;

namespace w
{
    internal static partial class RewriteCard
    {
        internal partial class Impl
        {
            /// <summary>
            /// Splits the print text into its lines, one PrintData entry each (checked, normal size).
            /// </summary>
            internal static void getPrintData(ref string strText)
            {
                string[] lines = Strings.Split(strText ?? "", "\r\n");
                PrintData = new PrintData_TG[lines.Length];
                for (int i = 0; i < lines.Length; i++)
                {
                    PrintData[i].Dat = lines[i];
                    PrintData[i].Moji = 0;
                    PrintData[i].Checkd = true;
                }
            }

            /// <summary>
            /// A line prints only when it holds text.
            /// </summary>
            internal static void setPrintLineEnabled(ref PrintData_TG[] PData)
            {
                if (PData == null)
                {
                    return;
                }
                for (int i = 0; i < PData.Length; i++)
                {
                    PData[i].Enabled = Strings.Len(PData[i].Dat) > 0;
                }
            }
        }
    }
}
