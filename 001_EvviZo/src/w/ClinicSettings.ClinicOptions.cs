/*
 * Declares the shared DataTable caches and registry-name strings of ClinicSettings, plus setting
 * readers that forward to ClinicSettings.Impl or to GetSettingValue. The boolean readers fetch a
 * text value by key, convert full-width characters to half-width, lower-case the result and
 * compare it with one fixed token from g.kk.aabi(). They return false when the value is empty or
 * differs. The integer readers trim the value and return 0 unless it is numeric, and the string
 * readers return the value unchanged. The option and output getters forward straight to Impl.
 */
using System;
using System.Data;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    // The rest of w.ClinicSettings: its tables and names, and members its callers use.
    internal static partial class ClinicSettings
    {
        // Master and setting tables, filled by the Load methods.
        internal static DataTable dtPostcardSetting;

        /// <summary>
        /// dtBloodEval, dtBloodFinding, dtInsInfo and dtInsPlan stay null until Impl's matching
        /// Load method assigns a freshly filled DataTable. A reload swaps in a new instance instead
        /// of refilling the old one, so any reference taken earlier keeps the previous rows.
        /// </summary>
        internal static DataTable dtBloodEval;

        internal static DataTable dtBloodFinding;

        internal static DataTable dtInsInfo;

        internal static DataTable dtInsPlan;

        internal static DataTable dtCheetsSeq;

        internal static DataTable dtNd;

        internal static DataTable dtReserveLabel;

        internal static DataTable dtUserFlag;

        internal static DataTable dtSysCoordinate;

        internal static DataTable dtDeadLost;

        internal static DataTable dtConvertLANKind;

        internal static DataTable dtSysColor;

        internal static DataTable dtLmt;

        internal static DataTable dtSysSetting;

        internal static DataTable dtPC;

        internal static DataTable rsu;

        // Registry groups and text pieces (hidden names).
        internal static string rry = Conversions.ToString(global::g.kk.bzip());

        /// <summary>
        /// These strings are fixed once, when ClinicSettings is first initialized, by passing
        /// g.kk's return values through Conversions.ToString.
        /// </summary>
        internal static string rsk = Conversions.ToString(global::g.kk.bziq());

        internal static string rsq = Conversions.ToString(global::g.kk.bzir());

        internal static string rsl = Conversions.ToString(global::g.kk.bzis());

        internal static string rsm = Conversions.ToString(global::g.kk.bzit());

        internal static string rsn = Conversions.ToString(global::g.kk.bziu());

        internal static string rsp = Conversions.ToString(global::g.kk.bziv());

        internal static string rsr = Conversions.ToString(global::g.kk.bziw());

        // Cached settings section (see IsUseRecordInfoFile).
        internal static string m_strRecordInfoSettings;

        /// <summary>
        /// Loads the clinic's option settings (see ClinicSettings.Impl.LoadClinicOption).
        /// </summary>
        internal static void LoadClinicOptionFromDB()
        {
            // This always reloads. Impl.LoadClinicOption builds a new table on every call, whereas
            // OptionValue only loads when the table is null or empty.
            Impl.LoadClinicOption();
        }

        // The Regius and VitaCR output settings are records 3 and 4 of ClinicSettings.Impl (same order as ClinicSettings.cs).
        internal static string GetRegiusOutputPath()
        {
            // Forwards to record 3's path. The two getters below both read record 4: one returns
            // its path and the other its device number.
            return Impl.GetRecord3Path();
        }

        internal static string GetVitaCROutputPath()
        {
            return Impl.GetRecord4Path();
        }

        internal static int GetVitaCROutput()
        {
            return Impl.GetRecord4DeviceNo();
        }

        // Settings read from the settings text (GetSettingValue), in the shape of xjn, GetNumberPrefix and GetNumberLength.
        internal static bool d()
        {
            // Returns true only when the value, after width narrowing and lower-casing, equals
            // g.kk.aabi(). An empty value skips the conversion and gives false. Nothing trims the
            // value here, so surrounding spaces make the match fail.
            string text = GetSettingValue((string)global::g.kk.bzix());
            bool enabled = false;
            if (Operators.CompareString(text, "", false) != 0)
            {
                // StrConv with VbStrConv.Narrow turns full-width characters into half-width ones,
                // so "ＡＢ" becomes "AB" and then "ab". CompareString with textCompare false is a
                // binary comparison, so only this normalization lets case and width variants
                // match.
                text = Strings.StrConv(text, VbStrConv.Narrow, 0).ToLower();
                enabled = Operators.CompareString(text, (string)global::g.kk.aabi(), false) == 0;
            }
            return enabled;
        }

        internal static bool xip()
        {
            string text = GetSettingValue((string)global::g.kk.bziy());
            bool enabled = false;
            if (Operators.CompareString(text, "", false) != 0)
            {
                text = Strings.StrConv(text, VbStrConv.Narrow, 0).ToLower();
                enabled = Operators.CompareString(text, (string)global::g.kk.aabi(), false) == 0;
            }
            return enabled;
        }

        internal static bool xjk()
        {
            string text = GetSettingValue((string)global::g.kk.bziz());
            bool enabled = false;
            if (Operators.CompareString(text, "", false) != 0)
            {
                text = Strings.StrConv(text, VbStrConv.Narrow, 0).ToLower();
                enabled = Operators.CompareString(text, (string)global::g.kk.aabi(), false) == 0;
            }
            return enabled;
        }

        internal static bool xks()
        {
            string text = GetSettingValue((string)global::g.kk.bzja());
            bool enabled = false;
            if (Operators.CompareString(text, "", false) != 0)
            {
                text = Strings.StrConv(text, VbStrConv.Narrow, 0).ToLower();
                enabled = Operators.CompareString(text, (string)global::g.kk.aabi(), false) == 0;
            }
            return enabled;
        }

        /// <summary>
        /// Uses the same test as d(), with a different key. The three zero-padding readers and
        /// IsUseVfd differ only in the key passed to GetSettingValue.
        /// </summary>
        internal static bool IsFcrIdZeroPadded()
        {
            string text = GetSettingValue((string)global::g.kk.bzjb());
            bool enabled = false;
            if (Operators.CompareString(text, "", false) != 0)
            {
                text = Strings.StrConv(text, VbStrConv.Narrow, 0).ToLower();
                enabled = Operators.CompareString(text, (string)global::g.kk.aabi(), false) == 0;
            }
            return enabled;
        }

        internal static bool IsRegiusIdZeroPadded()
        {
            string text = GetSettingValue((string)global::g.kk.bzjc());
            bool enabled = false;
            if (Operators.CompareString(text, "", false) != 0)
            {
                text = Strings.StrConv(text, VbStrConv.Narrow, 0).ToLower();
                enabled = Operators.CompareString(text, (string)global::g.kk.aabi(), false) == 0;
            }
            return enabled;
        }

        internal static bool IsVitaCRIdZeroPadded()
        {
            string text = GetSettingValue((string)global::g.kk.bzjd());
            bool enabled = false;
            if (Operators.CompareString(text, "", false) != 0)
            {
                text = Strings.StrConv(text, VbStrConv.Narrow, 0).ToLower();
                enabled = Operators.CompareString(text, (string)global::g.kk.aabi(), false) == 0;
            }
            return enabled;
        }

        internal static bool IsUseVfd()
        {
            string text = GetSettingValue((string)global::g.kk.bzje());
            bool enabled = false;
            if (Operators.CompareString(text, "", false) != 0)
            {
                text = Strings.StrConv(text, VbStrConv.Narrow, 0).ToLower();
                enabled = Operators.CompareString(text, (string)global::g.kk.aabi(), false) == 0;
            }
            return enabled;
        }

        internal static string GetCallerIdTerminal()
        {
            // Returns the raw text with no trimming or normalization. GetVfdComPort and X() below
            // behave the same way.
            string value = GetSettingValue((string)global::g.kk.bzjf());
            return value;
        }

        internal static string X()
        {
            string value = GetSettingValue((string)global::g.kk.bzjg());
            return value;
        }

        internal static string GetVfdComPort()
        {
            string value = GetSettingValue((string)global::g.kk.bzjh());
            return value;
        }

        internal static int h()
        {
            int number = 0;
            // Trim runs before IsNumeric. A non-numeric or empty value gives 0.
            // Conversions.ToInteger rounds to even, so " 12 " gives 12 and "2.5" gives 2. A
            // numeric value outside the Int32 range makes the conversion throw.
            string text = GetSettingValue((string)global::g.kk.bzji()).Trim();
            if (Versioned.IsNumeric(text))
            {
                number = Conversions.ToInteger(text);
            }
            return number;
        }

        internal static int GetVfdOutputMode()
        {
            int number = 0;
            // Parses exactly like h(); only the key differs, and the same is true of rtd() below.
            string text = GetSettingValue((string)global::g.kk.bzjj()).Trim();
            if (Versioned.IsNumeric(text))
            {
                number = Conversions.ToInteger(text);
            }
            return number;
        }

        internal static int rtd()
        {
            int number = 0;
            string text = GetSettingValue((string)global::g.kk.bzjk()).Trim();
            if (Versioned.IsNumeric(text))
            {
                number = Conversions.ToInteger(text);
            }
            return number;
        }

    }
}
