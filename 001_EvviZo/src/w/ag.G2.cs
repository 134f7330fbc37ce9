using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    // The rewritable-card (ABS1231) settings of this PC the customer screen and the card dialogs
    // read, kept in the program's registry key beside ND_DBRESET and SINAI_RETRY.
    internal static partial class ag
    {
        // The card device in use (ac.py for the ABS1231 reader/printer).
        internal static string xiw()
        {
            return e.GetRegValue(rry, "RW_DEVICE", "");
        }

        // 1: both card kinds (the user picks one), 2: white cards only.
        internal static int GetRewriteCardKind()
        {
            return Conversions.ToInteger(e.GetRegValue(rry, "RW_CARD_KIND", "1"));
        }

        // Kind of white card: 0, 1 or 2.
        internal static int rtf()
        {
            return Conversions.ToInteger(e.GetRegValue(rry, "RW_WHITE_KIND", "0"));
        }

        // Print the chip number's second part after the first.
        internal static bool xjt()
        {
            return Conversions.ToBoolean(e.GetRegValue(rry, "RW_CHIP_SPLIT", "False"));
        }

        // Character replacements for the chip number ("ab,cd": a becomes b, c becomes d).
        internal static string xjd()
        {
            return e.GetRegValue(rry, "RW_CHIP_REPLACE", "");
        }

        // Serial settings of the card unit, read before it is opened.
        internal static void xju()
        {
            v.ComParaRW.Port = Conversions.ToInteger(e.GetRegValue(rry, "RW_PORT", "1"));
            v.ComParaRW.Baudrate = Conversions.ToInteger(e.GetRegValue(rry, "RW_BAUDRATE", "9600"));
            v.ComParaRW.Length = 8;
            v.ComParaRW.Parity = Conversions.ToInteger(e.GetRegValue(rry, "RW_PARITY", "0"));
            v.ComParaRW.StopBit = Conversions.ToInteger(e.GetRegValue(rry, "RW_STOPBIT", "0"));
            v.ComParaRW.TimeOut = Conversions.ToInteger(e.GetRegValue(rry, "RW_TIMEOUT", "3000"));
            v.ComParaRW.Retry = Conversions.ToInteger(e.GetRegValue(rry, "RW_RETRY", "3"));
            v.ComParaRW.ComRetry = Conversions.ToInteger(e.GetRegValue(rry, "RW_COMRETRY", "3"));
        }
    }
}
