using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    /// <summary>
    /// Number conversions used by the customer screens.
    /// </summary>
    internal static class wwUtilityClass
    {
        /// <summary>
        /// The text as a decimal (wide digits are narrowed first), or null when it is no number.
        /// </summary>
        internal static object toDecimal(string text)
        {
            string narrow = Strings.StrConv(text ?? "", VbStrConv.Narrow, 0).Trim();
            decimal value;
            if (narrow.Length > 0 && decimal.TryParse(narrow, out value))
            {
                return value;
            }
            return null;
        }
    }
}
