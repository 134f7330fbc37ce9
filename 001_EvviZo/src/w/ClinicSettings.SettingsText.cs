/*
 * Reads clinic configuration kept as line-based text in the database and turns individual entries
 * into paths, numbers, flags and colours. GetSetting() supplies the whole settings text, which
 * lookup helpers split on ypq() into lines, match against a key and cut after the first aaak()
 * separator. Section readers query the settings column through ac.ConnectionString1, find a header
 * wrapped in zjk()/zjl(), and collect the following lines up to the next header. Three static
 * caches (m_strRecordInfoSettings, dtNd and rsu) are filled on first use behind a null check and
 * then reused. Nearly every error is caught and cleared, so callers get a default value instead of
 * an exception.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Web;
using System.Drawing;
using C1.Win.C1FlexGrid;
using System.Windows.Forms;

using Microsoft.Win32;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace w
{
    internal partial class ClinicSettings
    {
        /// <summary>
        /// Looks up one key in the settings text from GetSetting() and returns the trimmed text after the
        /// first separator on the matching line. The key may appear anywhere in a line, not only at
        /// its start, so a key that is contained in another key's name can match the wrong line;
        /// the first matching line wins. Returns an empty string when the settings text is empty,
        /// the key is not found, or the matching line has no separator.
        /// </summary>
        private static string GetSettingValue(string key)
        {
            string value = "";
            string settings = GetSetting();
            if (Operators.CompareString(settings, "", false) != 0)
            {
                // A limit of -1 keeps every piece, and binary comparison means the ypq() separator
                // must match exactly.
                string[] lines = Strings.Split(settings, (string)global::g.kk.ypq(), -1, CompareMethod.Binary);
                try
                {
                    string[] items = lines;
                    for (int index = 0; index < checked(items.Length); index++)
                    {
                        string line = items[index];
                        // Unlike GetSectionValue, GetKeyValue and GetRecordInfoSetting, any position counts as a match here, not just
                        // position zero, so comments or values that contain the key text can also
                        // match.
                        int keyPos = line.IndexOf(key, StringComparison.OrdinalIgnoreCase);
                        if (keyPos != -1)
                        {
                            // The separator is searched from the start of the line, not from the
                            // key, so with the key at position 5 and a separator at position 2 the
                            // value is everything after position 2.
                            int separatorPos = line.IndexOf((string)global::g.kk.aaak());
                            if (separatorPos != -1)
                            {
                                value = line.Substring(checked(separatorPos + 1)).Trim();
                            }
                            else
                            {
                                value = "";
                            }
                            break;
                        }
                    }
                }
                catch (Exception caught)
                {
                    // Any exception is recorded and cleared at once, so the method returns its
                    // current value instead of failing.
                    ProjectData.SetProjectError(caught);
                    ProjectData.ClearProjectError();
                }
            }
            else
            {
                value = "";
            }
            string result = value;
            return result;
        }

        /// <summary>
        /// Resolves a folder from the aabp() setting. A value starting with aabn() has aabn()
        /// replaced by a base folder: on the server PC it is the grandparent of the executing
        /// assembly plus xpx(), elsewhere a registry value. If the assembly is C:\X\bin\app.exe,
        /// the first GetParent gives C:\X\bin and the second C:\X, to which xpx() is appended.
        /// </summary>
        internal static string I()
        {
            string path = "";
            string setting = GetSettingValue((string)global::g.kk.aabp());
            if (setting.StartsWith((string)global::g.kk.aabn()))
            {
                if (global::w.EtcFunction.IsServerPC())
                {
                    string location = System.Reflection.Assembly.GetExecutingAssembly().Location;
                    string baseFolder = Conversions.ToString(checked(System.IO.Directory.GetParent(System.IO.Directory.GetParent(location).ToString()).ToString() + (string)global::g.kk.xpx()));
                    // Replace swaps every occurrence of aabn() in the setting, not only the
                    // leading one checked above.
                    path = setting.Replace((string)global::g.kk.aabn(), baseFolder);
                }
                else
                {
                    // On other machines the base folder comes from the registry; a missing value
                    // gives an empty string, which leaves the rest of the setting as a relative
                    // path.
                    string registryFolder = global::w.EtcFunction.GetRegValue((string)global::g.kk.zac(), (string)global::g.kk.aabo(), "");
                    path = setting.Replace((string)global::g.kk.aabn(), registryFolder);
                }
            }
            else
            {
                path = setting;
            }
            // The && short-circuit keeps path[Length - 1] from running on an empty path, so an
            // empty setting stays empty instead of becoming xpx() alone.
            if (Operators.CompareString(path, "", false) != 0 && Operators.CompareString(Conversions.ToString(Conversions.ToString(path[checked(path.Length - 1)])), (string)global::g.kk.xpx(), false) != 0)
            {
                path = Conversions.ToString(path + (string)global::g.kk.xpx());
            }
            string result = path;
            return result;
        }

        /// <summary>
        /// Same resolution rules as I(), applied to the aabm() setting; the two bodies match line
        /// for line, so a change to one usually belongs in both.
        /// </summary>
        internal static string GetSalesExportFolder()
        {
            string path = "";
            string setting = GetSettingValue((string)global::g.kk.aabm());
            if (setting.StartsWith((string)global::g.kk.aabn()))
            {
                if (global::w.EtcFunction.IsServerPC())
                {
                    string location = System.Reflection.Assembly.GetExecutingAssembly().Location;
                    string baseFolder = Conversions.ToString(checked(System.IO.Directory.GetParent(System.IO.Directory.GetParent(location).ToString()).ToString() + (string)global::g.kk.xpx()));
                    path = setting.Replace((string)global::g.kk.aabn(), baseFolder);
                }
                else
                {
                    string registryFolder = global::w.EtcFunction.GetRegValue((string)global::g.kk.zac(), (string)global::g.kk.aabo(), "");
                    path = setting.Replace((string)global::g.kk.aabn(), registryFolder);
                }
            }
            else
            {
                path = setting;
            }
            if (Operators.CompareString(path, "", false) != 0 && Operators.CompareString(Conversions.ToString(Conversions.ToString(path[checked(path.Length - 1)])), (string)global::g.kk.xpx(), false) != 0)
            {
                path = Conversions.ToString(path + (string)global::g.kk.xpx());
            }
            string result = path;
            return result;
        }

        /// <summary>
        /// Returns the aabl() setting as a number, but only when its text is exactly zpy() or
        /// zpw(); any other value, a missing key or a failed read leaves the default of 4.
        /// </summary>
        internal static int GetSalesExportType()
        {
            int value = 4;
            string settings = GetSetting();
            if (Operators.CompareString(settings, "", false) != 0)
            {
                string[] lines = Strings.Split(settings, (string)global::g.kk.ypq(), -1, CompareMethod.Binary);
                try
                {
                    string[] items = lines;
                    for (int index = 0; index < checked(items.Length); index++)
                    {
                        string line = items[index];
                        // As in GetSettingValue(), the key may sit anywhere in the line, and the
                        // case of the key is ignored.
                        int keyPos = line.IndexOf((string)global::g.kk.aabl(), StringComparison.OrdinalIgnoreCase);
                        if (keyPos != -1)
                        {
                            int separatorPos = line.IndexOf((string)global::g.kk.aaak());
                            if (separatorPos != -1)
                            {
                                string text = line.Substring(checked(separatorPos + 1)).Trim();
                                // The comparisons are binary, so only these two exact texts are
                                // converted; Conversions.ToInteger therefore never sees arbitrary
                                // input here.
                                if (Operators.CompareString(text, (string)global::g.kk.zpy(), false) == 0 | Operators.CompareString(text, (string)global::g.kk.zpw(), false) == 0)
                                {
                                    value = Conversions.ToInteger(text);
                                }
                                // The break is inside the separator branch, so a matching line
                                // without a separator does not stop the scan, unlike in GetSettingValue().
                                break;
                            }
                        }
                    }
                }
                catch (Exception caught)
                {
                    ProjectData.SetProjectError(caught);
                    ProjectData.ClearProjectError();
                }
            }
            int result = value;
            return result;
        }

        /// <summary>
        /// Returns the aabk() value as read, or an empty string when the key is missing or has no
        /// separator.
        /// </summary>
        internal static string GetNumberPrefix()
        {
            string value = GetSettingValue((string)global::g.kk.aabk());
            return value;
        }

        /// <summary>
        /// Defaults to true: only a value that equals aabg() after narrowing and lowercasing turns
        /// it off, and an empty or missing value keeps it on.
        /// </summary>
        internal static bool xjn()
        {
            string text = GetSettingValue((string)global::g.kk.aabj());
            bool enabled = true;
            if (Operators.CompareString(text, "", false) == 0)
            {
                enabled = true;
            }
            else
            {
                // VbStrConv.Narrow turns full-width characters into their half-width forms, so a
                // value typed with wide characters still matches aabg() after ToLower.
                text = Strings.StrConv(text, VbStrConv.Narrow, 0).ToLower();
                if (Operators.CompareString(text, (string)global::g.kk.aabg(), false) == 0)
                {
                    enabled = false;
                }
                else
                {
                    enabled = true;
                }
            }
            bool result = enabled;
            return result;
        }

        /// <summary>
        /// Unlike xjn(), this defaults to false and is checked only on the server PC; every other
        /// machine gets false without the settings text being read.
        /// </summary>
        internal static bool xjw()
        {
            bool result;
            if (global::w.EtcFunction.IsServerPC() == false)
            {
                result = false;
            }
            else
            {
                string text = GetSettingValue((string)global::g.kk.aabh());
                bool enabled = false;
                if (Operators.CompareString(text, "", false) == 0)
                {
                    enabled = false;
                }
                else
                {
                    // Normalised the same way as in xjn(), so width and case of the stored value
                    // do not matter.
                    text = Strings.StrConv(text, VbStrConv.Narrow, 0).ToLower();
                    if (Operators.CompareString(text, (string)global::g.kk.aabi(), false) == 0)
                    {
                        enabled = true;
                    }
                    else
                    {
                        enabled = false;
                    }
                }
                result = enabled;
            }
            return result;
        }

        /// <summary>
        /// Same rule as xjn() for the aabf() key, but the value is trimmed first. GetSettingValue() already
        /// trims, so the extra Trim has no effect on the result.
        /// </summary>
        internal static bool xjy()
        {
            string text = GetSettingValue((string)global::g.kk.aabf());
            text = text.Trim();
            bool enabled = true;
            if (Operators.CompareString(text, "", false) == 0)
            {
                enabled = true;
            }
            else
            {
                text = Strings.StrConv(text, VbStrConv.Narrow, 0).ToLower();
                if (Operators.CompareString(text, (string)global::g.kk.aabg(), false) != 0)
                {
                    enabled = true;
                }
                else
                {
                    enabled = false;
                }
            }
            bool result = enabled;
            return result;
        }

        /// <summary>
        /// Yields a count from 1 to 16, with 16 for anything else: "8" gives 8, "20" or "0" gives
        /// 16, and "abc" or an empty value gives 16.
        /// </summary>
        internal static int GetNumberLength()
        {
            int count = 16;
            try
            {
                string text = Conversions.ToString(GetSettingValue((string)global::g.kk.aabe())).Trim();
                if (Operators.CompareString(text, "", false) == 0 ||
                    Versioned.IsNumeric(text) == false)
                {
                    count = 16;
                }
                else
                {
                    // A numeric text too large for an int makes ToInteger throw; the catch below
                    // turns that into 16 as well.
                    int number = Conversions.ToInteger(text);
                    if (number >= 1 && number <= 16)
                    {
                        count = number;
                    }
                    else
                    {
                        count = 16;
                    }
                }
            }
            catch (Exception caught)
            {
                ProjectData.SetProjectError(caught);
                count = 16;
                ProjectData.ClearProjectError();
            }
            int result = count;
            return result;
        }

        /// <summary>
        /// Behaves like GetNumberPrefix() for the aabd() key, returning the raw text or an empty
        /// string; the surrounding catch also maps any failure to an empty string.
        /// </summary>
        internal static string GetNumberPrefixList()
        {
            string value = "";
            try
            {
                string text = GetSettingValue((string)global::g.kk.aabd());
                if (Operators.CompareString(text, "", false) != 0)
                {
                    value = text;
                }
            }
            catch (Exception caught)
            {
                ProjectData.SetProjectError(caught);
                value = "";
                ProjectData.ClearProjectError();
            }
            string result = value;
            return result;
        }

        /// <summary>
        /// Reads one encrypted value from the database, decrypts it with ac.F and splits it on
        /// ypl() into a number and a date. It returns true only when the lowest bit of that number,
        /// written in binary, equals zaf() and the date is today or later. Any exception, including
        /// a failed connection or decryption, gives false.
        /// </summary>
        internal static bool xkd()
        {
            bool valid = false;
            try
            {
                SqlConnection connection = new SqlConnection(ac.ConnectionString1);
                try
                {
                    connection.Open();
                    SqlCommand command = new SqlCommand((string)global::g.kk.aabc() + ac.w9 + (string)global::g.kk.yqa(), connection);
                    // ExecuteScalar returns the first column of the first row; the DBNull check
                    // below turns a null column into an empty string.
                    object scalar = command.ExecuteScalar();
                    string encrypted;
                    if (!Information.IsDBNull(scalar))
                    {
                        encrypted = Conversions.ToString(scalar);
                    }
                    else
                    {
                        encrypted = "";
                    }
                    if (Operators.CompareString(encrypted, "", false) != 0)
                    {
                        string decrypted = Peaks.Common64.Crypto.DecryptString(encrypted, ac.F);
                        string[] parts = Strings.Split(decrypted, (string)global::g.kk.ypl(), -1, CompareMethod.Binary);
                        // At least two parts are required, the first numeric and the second a
                        // date; any further parts are ignored, and input failing these checks
                        // leaves the result false.
                        if (parts.Length >= 2 && Versioned.IsNumeric(parts[0]) && Information.IsDate(parts[1]))
                        {
                            // Convert.ToString(n, 2) writes the number in binary, so the last
                            // character is its lowest bit: 5 becomes "101" and the last character
                            // is "1", 4 becomes "100" and it is "0".
                            string flags = System.Convert.ToString(Conversions.ToInteger(parts[0]), 2);
                            string expiry = parts[1];
                            // DateDiff counts days from today to the stored date: a date of today
                            // gives 0 and passes, yesterday gives -1 and fails.
                            if (Operators.CompareString(flags.Substring(checked(flags.Length - 1), 1), (string)global::g.kk.zaf(), false) == 0 && DateAndTime.DateDiff(DateInterval.Day, DateAndTime.Today, Conversions.ToDate(expiry), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) >= 0L)
                            {
                                valid = true;
                            }
                        }
                    }
                    else
                    {
                        valid = false;
                    }
                }
                finally
                {
                    // The finally block disposes the connection whether the query succeeds or
                    // throws; the outer catch then decides the result.
                    if (connection != null)
                    {
                        ((IDisposable)connection).Dispose();
                    }
                }
            }
            catch (Exception caught)
            {
                ProjectData.SetProjectError(caught);
                valid = false;
                ProjectData.ClearProjectError();
            }
            bool result = valid;
            return result;
        }

        /// <summary>
        /// Maps the colour name stored under the given section and key to a Color. Names that are
        /// missing or not recognised fall back to red. GetEstimateHighlightColor() below repeats the same table for
        /// another section, so both need the same changes.
        /// </summary>
        internal static Color GetHighlightColor()
        {
            Color color = Color.Red;
            string name = GetSectionValue((string)global::g.kk.aabb(), (string)global::g.kk.aaaw());
            // Colour names are compared with binary, case-sensitive comparison, unlike the key
            // lookups, which ignore case.
            if (Operators.CompareString(name, (string)global::g.kk.aaax(), false) == 0)
            {
                color = Color.Black;
            }
            else if (Operators.CompareString(name, (string)global::g.kk.aaay(), false) == 0)
            {
                color = Color.DarkBlue;
            }
            else if (Operators.CompareString(name, (string)global::g.kk.aaaz(), false) == 0)
            {
                color = Color.DarkGreen;
            }
            else if (Operators.CompareString(name, (string)global::g.kk.aaba(), false) == 0)
            {
                color = Color.Brown;
            }
            else
            {
                color = Color.Red;
            }
            Color result = color;
            return result;
        }

        internal static Color GetEstimateHighlightColor()
        {
            Color color = Color.Red;
            // Differs from GetHighlightColor() only in the section, aaav() instead of aabb(); the
            // key aaaw() and the name-to-colour table are the same.
            string name = GetSectionValue((string)global::g.kk.aaav(), (string)global::g.kk.aaaw());
            if (Operators.CompareString(name, (string)global::g.kk.aaax(), false) == 0)
            {
                color = Color.Black;
            }
            else if (Operators.CompareString(name, (string)global::g.kk.aaay(), false) == 0)
            {
                color = Color.DarkBlue;
            }
            else if (Operators.CompareString(name, (string)global::g.kk.aaaz(), false) == 0)
            {
                color = Color.DarkGreen;
            }
            else if (Operators.CompareString(name, (string)global::g.kk.aaba(), false) == 0)
            {
                color = Color.Brown;
            }
            else
            {
                color = Color.Red;
            }
            Color result = color;
            return result;
        }

        /// <summary>
        /// Looks up a key within one section returned by GetSectionText(). Unlike GetSettingValue(), the key must start the
        /// line, which avoids matching a key that only appears inside another line.
        /// </summary>
        private static string GetSectionValue(string section, string key)
        {
            string value = "";
            // GetSectionText() opens its own database connection, so every call to this method
            // runs a fresh query.
            string body = GetSectionText(section);
            
			if (Operators.CompareString(body, "", false) != 0)
            {
                string[] lines = Strings.Split(body, (string)global::g.kk.ypq(), -1, CompareMethod.Binary);
                try
                {
                    string[] items = lines;
                    for (int index = 0; index < checked(items.Length); index++)
                    {
                        string line = items[index];
                        int keyPos = line.IndexOf(key, StringComparison.OrdinalIgnoreCase);
                        // Requiring position zero means a line such as "other" followed by the key
                        // is skipped, but a longer key that begins with this key's text still
                        // matches.
                        if (keyPos == 0)
                        {
                            int separatorPos = line.IndexOf((string)global::g.kk.aaak());
                            if (separatorPos != -1)
                            {
                                value = line.Substring(checked(separatorPos + 1)).Trim();
                            }
                            else
                            {
                                value = "";
                            }
                            break;
                        }
                    }
                }
                catch (Exception caught)
                {
                    ProjectData.SetProjectError(caught);
                    ProjectData.ClearProjectError();
                }
            }
            else
            {
                value = "";
            }
            string result = value;
            return result;
        }

        /// <summary>
        /// Returns the lines of one section of the stored settings, each followed by ypq(). The
        /// name is wrapped in zjk() and zjl() unless it already has them, so passing a wrapped or
        /// bare name gives the same header.
        /// </summary>
        internal static string GetSectionText(string section)
        {
            string body = "";
            if (section.StartsWith((string)global::g.kk.zjk()) == false)
            {
                section = (string)global::g.kk.zjk() + section;
            }
            if (section.EndsWith((string)global::g.kk.zjl()) == false)
            {
                section = section + (string)global::g.kk.zjl();
            }
            string settings = "";
            SqlConnection connection = new SqlConnection(ac.ConnectionString1);
            try
            {
                SqlCommand command = connection.CreateCommand();
                connection.Open();
                // The query is built from zir(), ac.w9 and yqa(); a failure is swallowed and
                // leaves settings empty.
                command.CommandText = (string)global::g.kk.zir() + ac.w9 + (string)global::g.kk.yqa();
                object scalar = command.ExecuteScalar();
                if (Information.IsDBNull(scalar))
                {
                    // Returning inside try still runs the finally block, so the connection is
                    // disposed on this path too.
                    return "";
                }
                settings = Conversions.ToString(scalar);
            }
            catch (Exception caught)
            {
                ProjectData.SetProjectError(caught);
                ProjectData.ClearProjectError();
            }
            finally
            {
                if (connection != null)
                {
                    ((IDisposable)connection).Dispose();
                }
            }
            // IndexOf finds the first occurrence of the header anywhere in the text, so the same
            // text inside an earlier value would be taken as the header.
            int sectionPos = settings.IndexOf(section);
            if (sectionPos != -1)
            {
                // The text is cut right after the header, so the first element is whatever follows
                // the header on its own line.
                string[] lines = Strings.Split(settings.Substring(checked(sectionPos + section.Length)), (string)global::g.kk.ypq(), -1, CompareMethod.Binary);
                int index = 0;
                for (; index < checked(lines.Length); index++)
                {
                    string line = lines[index];
                    line = line.Trim();
                    // A trimmed line starting with zjk() is taken as the next header and ends the
                    // section.
                    if (line.StartsWith((string)global::g.kk.zjk()))
                    {
                        break;
                    }
                    // Empty lines and lines starting with yqa() are skipped and do not appear in
                    // the result.
                    if (Operators.CompareString(line, "", false) == 0 || line.StartsWith((string)global::g.kk.yqa()))
                    {
                        continue;
                    }
                    body = body + line + (string)global::g.kk.ypq();
                }
            }
            else
            {
                body = "";
            }
            string result = body;
            return result;
        }

        /// <summary>
        /// Same key lookup as GetSectionValue(), but on text the caller supplies. The middle parameter is never
        /// read.
        /// </summary>
        internal static string GetKeyValue(string text, string unused, string key)
        {
            string value = "";
            if (Operators.CompareString(text, "", false) != 0)
            {
                string[] lines = Strings.Split(text, (string)global::g.kk.ypq(), -1, CompareMethod.Binary);
                try
                {
                    string[] items = lines;
                    for (int index = 0; index < checked(items.Length); index++)
                    {
                        string line = items[index];
                        int keyPos = line.IndexOf(key, StringComparison.OrdinalIgnoreCase);
                        if (keyPos == 0)
                        {
                            int separatorPos = line.IndexOf((string)global::g.kk.aaak());
                            if (separatorPos != -1)
                            {
                                value = line.Substring(checked(separatorPos + 1)).Trim();
                            }
                            else
                            {
                                value = "";
                            }
                            break;
                        }
                    }
                }
                catch (Exception caught)
                {
                    ProjectData.SetProjectError(caught);
                    ProjectData.ClearProjectError();
                }
            }
            else
            {
                value = "";
            }
            string result = value;
            return result;
        }

        /// <summary>
        /// Returns false for the Light and Standard editions. Network, Professional and Enterprise
        /// read a registry value under ClinicSettings.rsq, with a default of ylh(), and return true only when
        /// it equals zaf(). Product types not listed, such as Trial, keep false.
        /// </summary>
        internal static bool xkf()
        {
            bool enabled = false;
            switch (global::w.EtcFunction.xet())
            {
                // Light and Standard are listed explicitly; a product type matching no case falls
                // through with enabled still false.
                case ac.ProductType.Light:
                case ac.ProductType.Standard:
                    enabled = false;
                    break;
                case ac.ProductType.Network:
                case ac.ProductType.Professional:
                case ac.ProductType.Enterprise:
                    enabled = Operators.CompareString(global::w.EtcFunction.GetRegValue(ClinicSettings.rsq, (string)global::g.kk.aaau(), (string)global::g.kk.ylh()), (string)global::g.kk.zaf(), false) == 0;
                    break;
            }
            bool result = enabled;
            return result;
        }

        /// <summary>
        /// Builds a text by joining constant pieces with b_, rsp, rsm, rsn and rsl, ending in
        /// yqa(). Nothing is cached, so every read queries the registry again through b_.
        /// </summary>
        internal static string a_
        {
            get
            {
                string source = (string)global::g.kk.aaao() + ClinicSettings.b_ + (string)global::g.kk.aaap() + ClinicSettings.rsp;
                string text = (string)global::g.kk.aaaq() + source + (string)global::g.kk.aaar() + ClinicSettings.rsm + (string)global::g.kk.aaas() + ClinicSettings.rsn + (string)global::g.kk.aaat() + ClinicSettings.rsl + (string)global::g.kk.yqa();
                string value = text;
                string result = value;
                return result;
            }
        }

        private static string b_
        {
            get
            {
                // Reads the aaan() value under rsq from the registry, with an empty string when it
                // is absent.
                string value = global::w.EtcFunction.GetRegValue(ClinicSettings.rsq, (string)global::g.kk.aaan(), "");
                return value;
            }
        }

        /// <summary>
        /// Loads the cached section into ClinicSettings.m_strRecordInfoSettings on first use. After that, a null check alone
        /// decides whether to reload, so an empty string cached after a failed read is not retried.
        /// </summary>
        internal static bool IsUseRecordInfoFile()
        {
            if (ClinicSettings.m_strRecordInfoSettings == null)
            {
                LoadRecordInfoSettings();
            }
            // The stored value is lowercased before comparison, so only the case of aaam() itself
            // matters.
            bool enabled = Operators.CompareString(GetRecordInfoSetting((string)global::g.kk.aaal()).ToLower(), (string)global::g.kk.aaam(), false) == 0;
            bool result = enabled;
            return result;
        }

        internal static void LoadRecordInfoSettings()
        {
            // The section name comes from rsr; LoadSettingSection() wraps it in the header marks.
            LoadSettingSection(ClinicSettings.rsr);
        }

        /// <summary>
        /// Fills ClinicSettings.m_strRecordInfoSettings with the lines of the given section, using the same rules as GetSectionText(). ClinicSettings.m_strRecordInfoSettings is
        /// set to an empty string at the start, so a failure leaves it empty rather than null, and
        /// the data is not reloaded later.
        /// </summary>
        private static void LoadSettingSection(string section)
        {
            // Clearing the cache first means that a call during a failed load sees an empty
            // string, not the previous contents.
            ClinicSettings.m_strRecordInfoSettings = "";
            if (section.StartsWith((string)global::g.kk.zjk()) == false)
            {
                section = (string)global::g.kk.zjk() + section;
            }
            if (section.EndsWith((string)global::g.kk.zjl()) == false)
            {
                section = section + (string)global::g.kk.zjl();
            }
            string settings = "";
            SqlConnection connection = new SqlConnection(ac.ConnectionString1);
            try
            {
                SqlCommand command = connection.CreateCommand();
                connection.Open();
                command.CommandText = (string)global::g.kk.zir() + ac.w9 + (string)global::g.kk.yqa();
                object scalar = command.ExecuteScalar();
                // Unlike GetSectionText(), a null column does not return early; it falls through
                // to the empty-settings branch below.
                if (Information.IsDBNull(scalar))
                {
                    settings = "";
                }
                else
                {
                    settings = Conversions.ToString(scalar);
                }
            }
            catch (Exception caught)
            {
                ProjectData.SetProjectError(caught);
                ProjectData.ClearProjectError();
            }
            finally
            {
                if (connection != null)
                {
                    ((IDisposable)connection).Dispose();
                }
            }
            // An empty settings text, whether from a null column or a failed query, leaves the
            // cache empty.
            if (Operators.CompareString(settings, "", false) == 0)
            {
                ClinicSettings.m_strRecordInfoSettings = "";
            }
            else
            {
                int sectionPos = settings.IndexOf(section);
                if (sectionPos != -1)
                {
                    // Section lines are parsed by the same rules as in GetSectionText(): stop at
                    // the next zjk() line and skip empty or yqa() lines.
                    string[] lines = Strings.Split(settings.Substring(checked(sectionPos + section.Length)), (string)global::g.kk.ypq(), -1, CompareMethod.Binary);
                    int index = 0;
                    for (; index < checked(lines.Length); index++)
                    {
                        string line = lines[index];
                        line = line.Trim();
                        if (line.StartsWith((string)global::g.kk.zjk()))
                        {
                            break;
                        }
                        if (Operators.CompareString(line, "", false) == 0 || line.StartsWith((string)global::g.kk.yqa()))
                        {
                            continue;
                        }
                        // Each kept line is appended with a trailing ypq(), so
                        // GetRecordInfoSetting() can split the cache the same way as the other
                        // lookups.
                        ClinicSettings.m_strRecordInfoSettings = ClinicSettings.m_strRecordInfoSettings + line + (string)global::g.kk.ypq();
                    }
                }
                else
                {
                    ClinicSettings.m_strRecordInfoSettings = "";
                }
            }
        }

        /// <summary>
        /// Key lookup within the cached ClinicSettings.m_strRecordInfoSettings. The caller must have filled the cache first, as
        /// IsUseRecordInfoFile() does; otherwise an empty string is returned.
        /// </summary>
        internal static string GetRecordInfoSetting(string key)
        {
            string value = "";
            if (Operators.CompareString(ClinicSettings.m_strRecordInfoSettings, "", false) != 0)
            {
                string[] lines = Strings.Split(ClinicSettings.m_strRecordInfoSettings, (string)global::g.kk.ypq(), -1, CompareMethod.Binary);
                try
                {
                    string[] items = lines;
                    for (int index = 0; index < checked(items.Length); index++)
                    {
                        string line = items[index];
                        // The key must start the line, as in GetSectionValue(); the key comparison
                        // ignores case.
                        int keyPos = line.IndexOf(key, StringComparison.OrdinalIgnoreCase);
                        if (keyPos == 0)
                        {
                            int separatorPos = line.IndexOf((string)global::g.kk.aaak());
                            if (separatorPos != -1)
                            {
                                value = line.Substring(checked(separatorPos + 1)).Trim();
                            }
                            else
                            {
                                value = "";
                            }
                            break;
                        }
                    }
                }
                catch (Exception caught)
                {
                    ProjectData.SetProjectError(caught);
                    ProjectData.ClearProjectError();
                }
            }
            else
            {
                value = "";
            }
            string result = value;
            return result;
        }

        /// <summary>
        /// Returns false at once for Light, Standard and Trial, before d() is consulted or the
        /// table is loaded. Otherwise it reads a boolean column from the first row of ClinicSettings.dtNd,
        /// loading it on first use. A missing row, a missing column or a null value gives false.
        /// </summary>
        internal static bool xkj()
        {
            bool enabled = false;
            switch (global::w.EtcFunction.xet())
            {
                case ac.ProductType.Light:
                case ac.ProductType.Standard:
                case ac.ProductType.Trial:
                    return false;
            }
            // d() is checked before the table is touched, so when it is false dtNd is never loaded
            // by this method.
            if (d())
            {
                try
                {
                    // Whatever LoadNdFromDB() leaves in dtNd is reused by later calls here and in
                    // GetUdpPort(), as long as it is not null.
                    if (ClinicSettings.dtNd == null)
                    {
                        LoadNdFromDB();
                    }
                    // An empty table makes Rows[0] throw and a missing column makes the indexer
                    // throw; both land in the catch and give false.
                    enabled = Conversions.ToBoolean(ClinicSettings.dtNd.Rows[0][(string)global::g.kk.aaaj()]);
                }
                catch (Exception caught)
                {
                    ProjectData.SetProjectError(caught);
                    enabled = false;
                    ProjectData.ClearProjectError();
                }
            }
            else
            {
                enabled = false;
            }
            bool result = enabled;
            return result;
        }

        /// <summary>
        /// Reads one column from the first row of ClinicSettings.dtNd. Any error, including an empty table,
        /// gives the ylh() default.
        /// </summary>
        internal static string GetUdpPort()
        {
            // Unlike xkj(), there is no product-type or d() check; any edition loads dtNd on
            // demand.
            string value = (string)global::g.kk.ylh();
            try
            {
                if (ClinicSettings.dtNd == null)
                {
                    LoadNdFromDB();
                }
                // A null cell converts to an empty string, not to the ylh() default, because
                // ToString of DBNull does not throw.
                value = Conversions.ToString(ClinicSettings.dtNd.Rows[0][(string)global::g.kk.aaai()]);
            }
            catch (Exception caught)
            {
                ProjectData.SetProjectError(caught);
                value = (string)global::g.kk.ylh();
                ProjectData.ClearProjectError();
            }
            string result = value;
            return result;
        }

        /// <summary>
        /// Returns the zaf() text in every case, without reading settings or the registry.
        /// </summary>
        internal static string i()
        {
            string value = (string)global::g.kk.zaf();
            string result = value;
            return result;
        }

        /// <summary>
        /// Returns false in every case; the two assignments do not depend on any input.
        /// </summary>
        internal static bool xko()
        {
            bool enabled = false;
            enabled = false;
            bool result = enabled;
            return result;
        }

        /// <summary>
        /// Replaces ClinicSettings.rsu with a new table and fills it from the database. Because the table is
        /// assigned before the query runs, a failed load leaves an empty non-null table, and
        /// callers that check for null will not retry.
        /// </summary>
        internal static void xkv()
        {
            rsu = new DataTable();
            try
            {
                // This table comes from ac.ConnectionString2, not the connection the settings
                // readers use.
                SqlConnection connection = new SqlConnection(ac.ConnectionString2);
                try
                {
                    connection.Open();
                    SqlCommand command = connection.CreateCommand();
                    // The query is built from aaah(), ac.wS and yqa(), and DataTable.Load reads
                    // every row the reader returns.
                    command.CommandText = (string)global::g.kk.aaah() + ac.wS + (string)global::g.kk.yqa();
                    ClinicSettings.rsu.Load((System.Data.IDataReader)command.ExecuteReader());
                }
                finally
                {
                    if (connection != null)
                    {
                        ((IDisposable)connection).Dispose();
                    }
                }
            }
            catch (Exception caught)
            {
                ProjectData.SetProjectError(caught);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Editions below Network return false. For the others, a boolean column in the first row
        /// of ClinicSettings.rsu decides; on machines other than the server PC, a registry value equal to ylh()
        /// can also turn it off. The registry default is zaf(), so a missing value keeps it on.
        /// </summary>
        internal static bool xkq()
        {
            bool enabled = false;
            try
            {
                switch (global::w.EtcFunction.xet())
                {
                    case ac.ProductType.Light:
                    case ac.ProductType.Standard:
                        enabled = false;
                        break;
                    case ac.ProductType.Network:
                    case ac.ProductType.Professional:
                    case ac.ProductType.Enterprise:
                        {
                            // The table is loaded once and shared with g() and F(), which use the
                            // same null check.
                            if (ClinicSettings.rsu == null)
                            {
                                xkv();
                            }
                            // An empty ClinicSettings.rsu makes Rows[0] throw; the catch then leaves enabled
                            // as false.
                            enabled = Conversions.ToBoolean(ClinicSettings.rsu.Rows[0][(string)global::g.kk.aaae()]);
                            // The registry override applies only when the table value is true and
                            // this is not the server PC; on the server PC the table alone decides.
                            if (enabled == true && global::w.EtcFunction.IsServerPC() == false)
                            {
                                string registryValue = global::w.EtcFunction.GetRegValue((string)global::g.kk.aaaf(), (string)global::g.kk.aaag(), (string)global::g.kk.zaf());
                                // Only a registry value equal to ylh() turns it off; any other
                                // text, or the zaf() default, keeps it on.
                                enabled = !(Operators.CompareString(registryValue, (string)global::g.kk.ylh(), false) == 0);
                            }
                        }
                        break;
                }
            }
            catch (Exception caught)
            {
                ProjectData.SetProjectError(caught);
                ProjectData.ClearProjectError();
            }
            bool result = enabled;
            return result;
        }

        /// <summary>
        /// Finds the row of rsu matched by the filter aaab() plus the id, for example aaab()
        /// followed by "7" for id 7, and wraps the first ypl()-separated part of its aaac() column
        /// between xul() and aaad().
        /// </summary>
        internal static string g(int id)
        {
            string value = "";
            try
            {
                if (ClinicSettings.rsu == null)
                {
                    xkv();
                }
                // Select returns an empty array when no row matches, so rows[0] throws and the
                // catch leaves the result empty.
                DataRow[] rows = ClinicSettings.rsu.Select((string)global::g.kk.aaab() + (Conversions.ToString(id)));
                string text = Conversions.ToString(rows[0][(string)global::g.kk.aaac()]);
                string[] parts = Strings.Split(text, (string)global::g.kk.ypl(), -1, CompareMethod.Binary);
                // The length test is on the whole column text: a text shorter than three
                // characters leaves the result empty even if it has a first part.
                if (text.Length >= 3)
                {
                    string first = parts[0];
                    value = (string)global::g.kk.xul() + first + (string)global::g.kk.aaad();
                }
            }
            catch (Exception caught)
            {
                ProjectData.SetProjectError(caught);
                ProjectData.ClearProjectError();
            }
            string result = value;
            return result;
        }

        /// <summary>
        /// Uses the same row lookup as g() but returns the aaac() column unchanged, without
        /// splitting or wrapping; no matching row or a failed load gives an empty string.
        /// </summary>
        internal static string F(int id)
        {
            string value = "";
            try
            {
                if (ClinicSettings.rsu == null)
                {
                    xkv();
                }
                DataRow[] rows = ClinicSettings.rsu.Select((string)global::g.kk.aaab() + (Conversions.ToString(id)));
                value = Conversions.ToString(rows[0][(string)global::g.kk.aaac()]);
            }
            catch (Exception caught)
            {
                ProjectData.SetProjectError(caught);
                ProjectData.ClearProjectError();
            }
            string result = value;
            return result;
        }
    }
}
