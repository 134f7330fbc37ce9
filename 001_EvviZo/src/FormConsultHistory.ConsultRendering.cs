/*
 * Renders one consult's stored records into text by filling templates read from the first row of
 * TemplateTable. Each Render method selects the consult's rows from a form-level DataTable by the
 * amzx() filter plus the id, and returns "" when none match. It then cleans the template and
 * either strips heading blocks (expanded) or tags heading links with a kind and the first row's
 * key. Finally it swaps placeholder tokens for row values, or cuts out the enclosing section when
 * a value is empty. RenderSingleConsult and RenderConsultRow also query the database for a related
 * row. ReplaceImageCounters counts a consult's images and has ApplyImageTag draw each count onto a
 * badge image, which is saved under ImageFolder and reused. The Shift-JIS byte helpers cap a
 * summary label at six bytes.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Text;
using System.Windows.Forms;
using App.Settings;

namespace EvviZo
{
    public partial class FormConsultHistory : Form
    {
        /// <summary>
        /// Fills the single-record template from the first SoapTable row for consultId. A field
        /// with a value replaces its token; an empty field removes its section through
        /// RemoveSection. Returns "" when no row matches.
        /// </summary>
        private string RenderSingleConsult(int consultId, bool expanded)
        {
            DataRow[] rows = SoapTable.Select((string)ResourceStrings.amzx() + Conversions.ToString(consultId));
            string result;
            if (rows.Length == 0)
            {
                result = "";
                return result;
            }
            else
            {
                DataRow dataRow = rows[0];
                // The anpk() value of the row is the key that TagHeadingLinks receives in
                // collapsed mode.
                int num = Conversions.ToInteger(dataRow[(string)ResourceStrings.anpk()]);

                string s = "";
                // If TemplateTable has no row or no ansx() column, the error is cleared and s
                // stays "", so the rest of the method works on an empty template.
                try
                {
                    s = Conversions.ToString(TemplateTable.Rows[0][(string)ResourceStrings.ansx()]);
                }
                catch (Exception exception3)
                {
                    ProjectData.SetProjectError(exception3);
                    Exception ex;
                    ex = exception3;

                    ProjectData.ClearProjectError();
                }
                s = this.CleanTemplate(s);
                // Stamps SingleRecordPrefix and consultId into the template at the ansy() token,
                // so the rendered block carries this consult's id.
                s = s.Replace((string)ResourceStrings.ansy(), (string)ResourceStrings.ansp() + SingleRecordPrefix + (string)ResourceStrings.aazi() + Conversions.ToString(consultId) + ((string)ResourceStrings.ansz()));
                // Expanded output drops the heading blocks entirely; collapsed output keeps them
                // and tags the heading links with SoapKind and the row key.
                if (expanded)
                {
                    this.RemoveHeadingBlocks(ref s);
                }
                else
                {
                    this.TagHeadingLinks(ref s, SoapKind, num);
                }

                string str = "";
                string str2 = "";
                string str3 = "";
                string str4 = "";
                int num2 = -1;
                string str5 = "";
                string str6 = "";
                string str7 = "";
                str = Conversions.ToString(dataRow[(string)ResourceStrings.anta()]);
                str2 = Conversions.ToString(dataRow[(string)ResourceStrings.antb()]);
                // A non-empty antb() value is wrapped between ydb() and antc(); an empty one is
                // replaced by the fixed antd() text rather than left blank.
                if (Operators.CompareString(str2, "", false) != 0)
                {
                    str2 = (string)ResourceStrings.ydb() + str2 + (string)ResourceStrings.antc();
                }
                else
                {
                    str2 = (string)ResourceStrings.antd();
                }
                str3 = Conversions.ToString(dataRow[(string)ResourceStrings.anlw()]);
                // Each ypq() in the text becomes anrp(). The same conversion is applied to str6,
                // str7, the comment text and the other multi-line fields in this file.
                str4 = Conversions.ToString(dataRow[(string)ResourceStrings.ante()]).Replace((string)ResourceStrings.ypq(), (string)ResourceStrings.anrp());
                // A DBNull ankh() gives -1. The lookup below still runs with that id.
                num2 = (!Information.IsDBNull(dataRow[(string)ResourceStrings.ankh()])) ? Conversions.ToInteger(dataRow[(string)ResourceStrings.ankh()]) : -1;
                string str8 = Conversions.ToString(dataRow[(string)ResourceStrings.antf()]);
                // Splits antf() into lines and numbers them from 1. For example, "a" ypq() "b"
                // becomes "1" antg() "a" anrp() "2" antg() "b" anrp(). The ypq() separators are
                // first turned into xtt() so that a single Split call handles both.
                if (Operators.CompareString(str8, "", false) != 0)
                {
                    str8 = Conversions.ToString(dataRow[(string)ResourceStrings.antf()]);
                    str8 = str8.Replace((string)ResourceStrings.ypq(), (string)ResourceStrings.xtt());
                    string[] array = Strings.Split(str8, (string)ResourceStrings.xtt(), -1, CompareMethod.Binary);
                    int num3 = 0;
                    int num4 = checked(array.Length - 1);
                    int num5 = num3;
                    for (; num5 <= num4; num5 = checked(num5 + 1))
                    {
                        str5 = str5 + Conversions.ToString(checked(num5 + 1)) + (string)ResourceStrings.antg() + array[num5] + (string)ResourceStrings.anrp();
                    }
                }
                str6 = Conversions.ToString(dataRow[(string)ResourceStrings.anth()]).Replace((string)ResourceStrings.ypq(), (string)ResourceStrings.anrp());
                str7 = Conversions.ToString(dataRow[(string)ResourceStrings.anti()]).Replace((string)ResourceStrings.ypq(), (string)ResourceStrings.anrp());
                DataRow dataRow2 = null;
                // Looks up the related row by num2 in the table named by AppConfig.O. dataRow2
                // stays null when nothing comes back, and BuildBasicInfoHtml receives that null.
                SqlDataAdapter sqlDataAdapter = new SqlDataAdapter((string)ResourceStrings.ypv() + AppConfig.O + (string)ResourceStrings.angq() + Conversions.ToString(num2) + (string)ResourceStrings.yqa(), AppConfig.ConnectionString1);
                try
                {
                    DataTable dataTable = new DataTable();
                    sqlDataAdapter.Fill(dataTable);
                    if (dataTable.Rows.Count > 0)
                    {
                        dataRow2 = dataTable.Rows[0];
                    }
                    else
                    {
                        dataRow2 = null;
                    }
                }
                finally
                {
                    if (sqlDataAdapter != null)
                    {
                        ((IDisposable)sqlDataAdapter).Dispose();
                    }
                }
                // This must run before the check below. When the consult has no images it removes
                // the answ() block, and the section test that follows relies on that block being
                // gone.
                this.ReplaceImageCounters(ref s, consultId);
                s = s.Replace((string)ResourceStrings.antj(), str);
                s = s.Replace((string)ResourceStrings.antk(), str2);
                s = s.Replace((string)ResourceStrings.antl(), str3);
                // An empty str4 removes the whole antn() section instead of leaving an empty field
                // behind.
                if (Operators.CompareString(str4, "", false) != 0)
                {
                    s = s.Replace((string)ResourceStrings.antm(), str4);
                }
                else
                {
                    this.RemoveSection(ref s, (string)ResourceStrings.antn());
                }
                // The antp() section is dropped only when all three of its parts are absent: no
                // numbered list, no related row, and no image block left after
                // ReplaceImageCounters. Otherwise both the basic info and the list are filled in,
                // even if one of them is empty.
                if (Operators.CompareString(str5, "", false) == 0 && dataRow2 == null && !s.Contains((string)ResourceStrings.answ()))
                {
                    this.RemoveSection(ref s, (string)ResourceStrings.antp());
                }
                else
                {
                    s = s.Replace((string)ResourceStrings.ansl(), this.BuildBasicInfoHtml(dataRow2));
                    s = s.Replace((string)ResourceStrings.anto(), str5);
                }
                if (Operators.CompareString(str6, "", false) != 0)
                {
                    s = s.Replace((string)ResourceStrings.antq(), str6);
                }
                else
                {
                    this.RemoveSection(ref s, (string)ResourceStrings.antr());
                }
                if (Operators.CompareString(str7, "", false) != 0)
                {
                    s = s.Replace((string)ResourceStrings.ants(), str7);
                }
                else
                {
                    this.RemoveSection(ref s, (string)ResourceStrings.antt());
                }
                result = s;
                return result;
            }
        }

        /// <summary>
        /// Counts the images stored for consult num and rewrites the image tags in s. If every
        /// count is zero, it removes the image block instead. Any exception from the queries or
        /// from ApplyImageTag is cleared here, so s keeps whatever edits it had already received.
        /// </summary>
        private void ReplaceImageCounters(ref string s, int num)
        {
            try
            {
                int num2 = 0;
                int num3 = 0;
                int num4 = 0;
                int num5 = 0;
                SqlConnection sqlConnection = new SqlConnection(AppConfig.ConnectionString1);
                try
                {
                    sqlConnection.Open();
                    SqlCommand sqlCommand = sqlConnection.CreateCommand();
                    // num2 is the scalar result of a query on AppConfig.L filtered by the consult
                    // id. It is treated as the count for the abur() tag.
                    sqlCommand.CommandText = (string)ResourceStrings.yxz() + AppConfig.L + (string)ResourceStrings.ahaz() + Conversions.ToString(num) + (string)ResourceStrings.yqa();
                    num2 = Conversions.ToInteger(sqlCommand.ExecuteScalar());
                    // Reads each file name from the aaqu() column of TBL_IMAGES and sorts it into
                    // one of three counters by suffix.
                    sqlCommand.CommandText = (string)ResourceStrings.ambv() + AppConfig.TBL_IMAGES + (string)ResourceStrings.ahaz() + Conversions.ToString(num) + (string)ResourceStrings.yqa();
                    SqlDataReader sqlDataReader = sqlCommand.ExecuteReader();
                    try
                    {
                        while (sqlDataReader.Read())
                        {
                            string text = Conversions.ToString(sqlDataReader[(string)ResourceStrings.aaqu()]);
                            // The tests form an else-if chain: a name is counted under the first
                            // suffix group it matches, and a name matching none of them is not
                            // counted.
                            if (text.EndsWith((string)ResourceStrings.aaqw()))
                            {
                                num3 = checked(num3 + 1);
                            }
                            else if (text.EndsWith((string)ResourceStrings.anjq()) || text.EndsWith((string)ResourceStrings.anjr()) || text.EndsWith((string)ResourceStrings.aaqr()) || text.EndsWith((string)ResourceStrings.anjs()))
                            {
                                num4 = checked(num4 + 1);
                            }
                            else if (text.EndsWith((string)ResourceStrings.ynx()) || text.EndsWith((string)ResourceStrings.yny()) || text.EndsWith((string)ResourceStrings.ynz()) || text.EndsWith((string)ResourceStrings.yoa()) || text.EndsWith((string)ResourceStrings.yob()))
                            {
                                num5 = checked(num5 + 1);
                            }
                        }
                    }
                    finally
                    {
                        if (sqlDataReader != null)
                        {
                            ((IDisposable)sqlDataReader).Dispose();
                        }
                    }
                }
                finally
                {
                    if (sqlConnection != null)
                    {
                        ((IDisposable)sqlConnection).Dispose();
                    }
                }
                // With all four counts at zero, the text from the last anrz() before answ()
                // through the next ansa() is cut out.
                if (num3 == 0 && num2 == 0 && num4 == 0 && num5 == 0)
                {
                    int num6 = s.IndexOf((string)ResourceStrings.answ());
                    // The test is "> 0", so a marker at index 0 or a missing marker leaves s
                    // unchanged.
                    if (num6 > 0)
                    {
                        int num7 = s.LastIndexOf((string)ResourceStrings.anrz(), num6);
                        int num8 = checked(s.IndexOf((string)ResourceStrings.ansa(), num6) + ((string)ResourceStrings.ansa()).Length);
                        s = s.Replace(s.Substring(num7, checked(num8 - num7)), "");
                    }
                    return;
                }
                // The four tags are processed in order. If one ApplyImageTag call throws, the
                // remaining tags keep their placeholder text.
                this.ApplyImageTag(ref s, num, num3, (string)ResourceStrings.abup());
                this.ApplyImageTag(ref s, num, num2, (string)ResourceStrings.abur());
                this.ApplyImageTag(ref s, num, num4, (string)ResourceStrings.abut());
                this.ApplyImageTag(ref s, num, num5, (string)ResourceStrings.abuv());
            }
            catch (Exception exception2)
            {
                ProjectData.SetProjectError(exception2);
                Exception ex;
                ex = exception2;

                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Replaces tag token text in s with the path of a badge image showing count num2. If num2
        /// is zero or less, it removes the element containing the token. Errors are rethrown.
        /// </summary>
        private void ApplyImageTag(ref string s, int num, int num2, string text)
        {
            // Builds the badge file name by inserting aazi() and the count, capped at 100, before
            // anjs(). Counts of 100 and 250 therefore share one file.
            string str = text.Replace((string)ResourceStrings.anjs(), (string)ResourceStrings.aazi() + Conversions.ToString((num2 >= 100) ? 100 : num2) + (string)ResourceStrings.anjs());
            string path = this.ImageFolder + str;
            try
            {
                if (num2 > 0)
                {
                    // An existing badge file for the same count is reused. A new one is drawn from
                    // the base image ImageFolder + text only when the file is missing.
                    if (!File.Exists(path))
                    {
                        Image createImage = FileUtility.CreateImage(ImageFolder + text);
                        try
                        {
                            if (createImage != null)
                            {
                                string s2 = "";
                                int x = 1;
                                // The label starts at x = 17 for one digit and x = 14 for two,
                                // which shifts it left as it grows. Counts of 100 or more draw the
                                // fixed anst() label.
                                if (num2 < 10)
                                {
                                    s2 = Conversions.ToString(num2);
                                    x = 17;
                                }
                                else if (num2 < 100)
                                {
                                    s2 = Conversions.ToString(num2);
                                    x = 14;
                                }
                                else
                                {
                                    s2 = (string)ResourceStrings.anst();
                                    x = 14;
                                }
                                Graphics graphics = Graphics.FromImage(createImage);
                                try
                                {
                                    Font font = new Font((string)ResourceStrings.ygg(), 8f, FontStyle.Regular, GraphicsUnit.Point);
                                    try
                                    {
                                        graphics.DrawString(s2, font, Brushes.White, new PointF((float)x, 1f));
                                    }
                                    finally
                                    {
                                        ((IDisposable)font).Dispose();
                                    }
                                }
                                finally
                                {
                                    ((IDisposable)graphics).Dispose();
                                }
                                // Saves the image with the label drawn on it under the
                                // capped-count name, so later calls find the file and skip
                                // drawing.
                                createImage.Save(path);
                            }
                        }
                        finally
                        {
                            if (createImage != null)
                            {
                                ((IDisposable)createImage).Dispose();
                            }
                        }
                    }
                    // Every occurrence of the token is replaced with the badge path, which
                    // includes ImageFolder.
                    s = s.Replace(text, path);
                }
                else
                {
                    // With no images of this kind, the text from the last ansu() before the token
                    // through the next ansv() is cut out. As above, this happens only when the
                    // token's index is greater than 0.
                    int num3 = s.IndexOf(text);
                    if (num3 > 0)
                    {
                        int num4 = s.LastIndexOf((string)ResourceStrings.ansu(), num3);
                        int num5 = checked(s.IndexOf((string)ResourceStrings.ansv(), num3) + ((string)ResourceStrings.ansv()).Length);
                        s = s.Replace(s.Substring(num4, checked(num5 - num4)), "");
                    }
                }
            }
            catch (Exception exception2)
            {
                ProjectData.SetProjectError(exception2);
                Exception ex;
                ex = exception2;

                // The rethrown exception is a plain Exception with only the original message.
                // ReplaceImageCounters catches it and clears it.
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Removes the section containing text. The section runs from the last anrz() before text
        /// to the ansa() that closes it, and the loop skips over anrz()/ansa() pairs nested inside.
        /// No removal happens when text is absent or sits at index 0.
        /// </summary>
        private void RemoveSection(ref string s, string text)
        {
            int num = s.IndexOf(text);
            if (num > 0)
            {
                int num2 = s.LastIndexOf((string)ResourceStrings.anrz(), num);
                while (num != -1 && num < s.Length)
                {
                    // Trace with open O = anrz() and close C = ansa(). Given "O text O x C C", the
                    // first pass finds an O before the next C, so it jumps past that inner C. The
                    // second pass finds the outer C with no O before it and removes the whole span
                    // from the first O.
                    int num3 = s.IndexOf((string)ResourceStrings.anrz(), num);
                    int num4 = s.IndexOf((string)ResourceStrings.ansa(), num);
                    if (num3 > -1 && num3 < num4)
                    {
                        num = checked(num4 + ((string)ResourceStrings.ansa()).Length);
                    }
                    else
                    {
                        int num5 = checked(num4 + ((string)ResourceStrings.ansa()).Length);
                        // The cut runs from num2, the opening anrz() found before text, through
                        // the end of the matched ansa().
                        s = s.Replace(s.Substring(num2, checked(num5 - num2)), "");
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Renders every ConsultSummaryTable row for the consult into one block. The outer ansn()
        /// template wraps the rows, and each row fills a fresh copy of the ansr() row template
        /// through RenderConsultRow.
        /// </summary>
        private string RenderSummaryConsult(int consultId, bool expanded)
        {
            string prev = "";
            // Rows are sorted by ansg(). The first row after sorting supplies the ansf() key for
            // TagHeadingLinks.
            DataRow[] array = ConsultSummaryTable.Select((string)ResourceStrings.amzx() + Conversions.ToString(consultId), (string)ResourceStrings.ansg());
            string result;
            if (array.Length == 0)
            {
                result = "";
                return result;
            }
            else
            {
                int num = Conversions.ToInteger(array[0][(string)ResourceStrings.ansf()]);
                string s;
                try
                {
                    s = Conversions.ToString(TemplateTable.Rows[0][(string)ResourceStrings.ansn()]);
                }
                catch (Exception exception2)
                {
                    ProjectData.SetProjectError(exception2);
                    Exception ex;
                    ex = exception2;

                    s = "";
                    ProjectData.ClearProjectError();
                }
                s = this.CleanTemplate(s);
                // Stamps MultiRecordPrefix and consultId at the anso() token, in the same way
                // RenderSingleConsult does with its prefix.
                s = s.Replace((string)ResourceStrings.anso(), (string)ResourceStrings.ansp() + MultiRecordPrefix + (string)ResourceStrings.aazi() + Conversions.ToString(consultId) + (string)ResourceStrings.ansq());
                if (expanded)
                {
                    this.RemoveHeadingBlocks(ref s);
                }
                else
                {
                    this.TagHeadingLinks(ref s, BlockMarkerC, num);
                }
                string s2;
                try
                {
                    s2 = Conversions.ToString(TemplateTable.Rows[0][(string)ResourceStrings.ansr()]);
                }
                catch (Exception exception3)
                {
                    ProjectData.SetProjectError(exception3);
                    Exception ex2;
                    ex2 = exception3;

                    s2 = "";
                    ProjectData.ClearProjectError();
                }
                // The row template is cleaned once. Replace returns new strings, so s2 itself is
                // never modified and every row starts from the same clean copy.
                s2 = this.CleanTemplate(s2);
                StringBuilder stringBuilder = new StringBuilder();
                DataRow[] array2 = array;
                int num2 = 0;
                while (num2 < array2.Length)
                {
                    DataRow row = array2[num2];
                    stringBuilder.Append(this.RenderConsultRow(row, s2));
                    num2 = checked(num2 + 1);
                }
                // All rendered rows, joined without separators, replace the anss() token in the
                // outer template.
                prev = s.Replace((string)ResourceStrings.anss(), stringBuilder.ToString());
                result = prev;
                return result;
            }
        }

        /// <summary>
        /// Fills one summary row. The label is trimmed, cut at the first yly() separator and capped
        /// at six encoded bytes. The related row is fetched by the ankh() id (-1 when DBNull) and
        /// passed to BuildBasicInfoHtml, which may receive null.
        /// </summary>
        private string RenderConsultRow(DataRow dataRow, string template)
        {
            int num = Conversions.ToInteger(dataRow[(string)ResourceStrings.ansf()]);
            string str = Conversions.ToString(dataRow[(string)ResourceStrings.ansg()]);
            string text = Conversions.ToString(dataRow[(string)ResourceStrings.ansh()]).Trim();
            // xtr() is first normalized to yly(), so that either separator cuts the label. The
            // check uses the narrow-converted text, but the split is done on the unconverted text.
            text = text.Replace((string)ResourceStrings.xtr(), (string)ResourceStrings.yly());
            if (Strings.StrConv(text, VbStrConv.Narrow).Contains((string)ResourceStrings.yly()))
            {
                text = Strings.Split(text, (string)ResourceStrings.yly())[0];
            }
            // For example, a label of four double-byte characters encodes to 8 bytes, which is
            // more than 6, so it is cut down to 6 bytes or fewer.
            if (this.GetShiftJisLength(text) > 6)
            {
                text = this.TruncateToByteLength(text, 6);
            }
            int num2;
            if (!Information.IsDBNull(dataRow[(string)ResourceStrings.ankh()]))
            {
                num2 = Conversions.ToInteger(dataRow[(string)ResourceStrings.ankh()]);
            }
            else
            {
                num2 = -1;
            }
            int recordId = num2;
            // This is the same lookup RenderSingleConsult makes. It runs once per row, so a
            // summary with n rows issues n queries.
            SqlDataAdapter sqlDataAdapter = new SqlDataAdapter((string)ResourceStrings.ypv() + AppConfig.O + (string)ResourceStrings.angq() + Conversions.ToString(recordId) + (string)ResourceStrings.yqa(), AppConfig.ConnectionString1);
            DataRow dataRow2;
            try
            {
                DataTable dataTable = new DataTable();
                sqlDataAdapter.Fill(dataTable);
                if (dataTable.Rows.Count > 0)
                {
                    dataRow2 = dataTable.Rows[0];
                }
                else
                {
                    dataRow2 = null;
                }
            }
            finally
            {
                if (sqlDataAdapter != null)
                {
                    ((IDisposable)sqlDataAdapter).Dispose();
                }
            }
            string text2 = Conversions.ToString(dataRow[(string)ResourceStrings.ansi()]).Replace((string)ResourceStrings.ypq(), (string)ResourceStrings.anrp());
            template = template.Replace((string)ResourceStrings.ansj(), str);
            template = template.Replace((string)ResourceStrings.ansk(), text);
            template = template.Replace((string)ResourceStrings.ansl(), this.BuildBasicInfoHtml(dataRow2));
            template = template.Replace((string)ResourceStrings.ansm(), text2);
            return template;
        }

        /// <summary>
        /// Returns the byte count of the data in the encoding named by zzp(), not its character
        /// count.
        /// </summary>
        private int GetShiftJisLength(string argstrData)
        {
            byte[] bytes = Encoding.GetEncoding((string)ResourceStrings.zzp()).GetBytes(argstrData);
            int result = bytes.Length;
            return result;
        }

        /// <summary>
        /// Cuts the data to at most argIntsize bytes in the zzp() encoding. If the last byte kept
        /// would be a lead byte, that byte is dropped too, so a character is not split. Data that
        /// already fits is returned unchanged.
        /// </summary>
        private string TruncateToByteLength(string argStrdata, int argIntsize)
        {
            Encoding encoding = Encoding.GetEncoding((string)ResourceStrings.zzp());
            byte[] bytes = encoding.GetBytes(argStrdata);
            string s;
            if (bytes.Length <= argIntsize)
            {
                s = argStrdata;
            }
            else
            {
                // Example with argIntsize 6 and 8 encoded bytes: if bytes[5] counts as a lead
                // byte, only bytes 0 to 4 are kept (5 bytes); otherwise bytes 0 to 5 are kept.
                if (this.IsShiftJisLeadByte(bytes[checked(argIntsize - 1)]))
                {
                    argIntsize = checked(argIntsize - 1);
                }
                List<byte> list = new List<byte>();
                int num = 0;
                int num2 = checked(argIntsize - 1);
                int num3 = num;
                for (; num3 <= num2; num3 = checked(num3 + 1))
                {
                    list.Add(bytes[num3]);
                }
                // The kept bytes are decoded back with the same encoding to form the result.
                s = encoding.GetString(list.ToArray());
            }
            return s;
        }

        /// <summary>
        /// Treats a byte as a lead byte when its character lies between Chr(129) and Chr(159)
        /// inclusive, or strictly between Chr(224) and Chr(252). All other bytes return false.
        /// </summary>
        private bool IsShiftJisLeadByte(byte value)
        {
            bool result = false;
            if ((Strings.Chr((int)value) >= Strings.Chr(129) & Strings.Chr((int)value) <= Strings.Chr(159)) || (Strings.Chr((int)value) > Strings.Chr(224) & Strings.Chr((int)value) < Strings.Chr(252)))
            {
                result = true;
            }
            return result;
        }

        /// <summary>
        /// Fills the comment template from the first CommentTable row for the consult. Its anon()
        /// value keys the heading links. Empty field groups are removed through RemoveBlock using
        /// the anrz()/ansa() markers.
        /// </summary>
        private string RenderDetailConsult(int consultId, bool expanded)
        {
            DataRow[] array = CommentTable.Select((string)ResourceStrings.amzx() + Conversions.ToString(consultId));
            string result;
            if (array.Length == 0)
            {
                result = "";
                return result;
            }
            else
            {
                DataRow dataRow = array[0];
                int num = Conversions.ToInteger(dataRow[(string)ResourceStrings.anon()]);
                string s;
                try
                {
                    s = Conversions.ToString(TemplateTable.Rows[0][(string)ResourceStrings.anrr()]);
                }
                catch (Exception exception2)
                {
                    ProjectData.SetProjectError(exception2);
                    Exception ex;
                    ex = exception2;

                    s = "";
                    ProjectData.ClearProjectError();
                }
                // The anrs() to anrt() swap happens before CleanTemplate, so CleanTemplate sees
                // the swapped text.
                s = s.Replace((string)ResourceStrings.anrs(), (string)ResourceStrings.anrt());
                s = this.CleanTemplate(s);
                if (expanded)
                {
                    this.RemoveHeadingBlocks(ref s);
                }
                else
                {
                    this.TagHeadingLinks(ref s, CommentKind, num);
                }
                string text = "";
                string text2 = "";
                string text3 = "";
                string text5 = "";
                text = Conversions.ToString(dataRow[(string)ResourceStrings.anru()]);
                // The two boolean columns become either the aikb() mark or "", so a false flag
                // leaves its token empty.
                text2 = Conversions.ToBoolean(dataRow[(string)ResourceStrings.anrv()]) ? (string)ResourceStrings.aikb() : "";
                text3 = Conversions.ToBoolean(dataRow[(string)ResourceStrings.anrw()]) ? (string)ResourceStrings.aikb() : "";
                text5 = Conversions.ToString(!Information.IsDBNull(dataRow[(string)ResourceStrings.acso()]) ? dataRow[(string)ResourceStrings.acso()] : "");
                string text6 = Conversions.ToString(!Information.IsDBNull(dataRow[(string)ResourceStrings.afvl()]) ? dataRow[(string)ResourceStrings.afvl()] : "");
                text6 = text6.Replace((string)ResourceStrings.ypq(), (string)ResourceStrings.anrp());
                // When the text and both flags are empty, the anry(), anrx(), ansb() and ansc()
                // blocks are removed. The start position passed to all four calls is found once
                // from anrx(), before any removal. If anrx() is absent, nothing is removed and the
                // tokens stay as they are.
                if (Operators.CompareString(text, "", false) == 0 && Operators.CompareString(text2, "", false) == 0 && Operators.CompareString(text3, "", false) == 0)
                {
                    int startIndex = s.IndexOf((string)ResourceStrings.anrx());
                    if (startIndex != -1)
                    {
                        this.RemoveBlock(ref s, (string)ResourceStrings.anry(), startIndex, (string)ResourceStrings.anrz(), (string)ResourceStrings.ansa());
                        this.RemoveBlock(ref s, (string)ResourceStrings.anrx(), startIndex, (string)ResourceStrings.anrz(), (string)ResourceStrings.ansa());
                        this.RemoveBlock(ref s, (string)ResourceStrings.ansb(), startIndex, (string)ResourceStrings.anrz(), (string)ResourceStrings.ansa());
                        this.RemoveBlock(ref s, (string)ResourceStrings.ansc(), startIndex, (string)ResourceStrings.anrz(), (string)ResourceStrings.ansa());
                    }
                }
                else
                {
                    s = s.Replace((string)ResourceStrings.anrx(), text);
                    s = s.Replace((string)ResourceStrings.ansb(), text2);
                    s = s.Replace((string)ResourceStrings.ansc(), text3);
                }
                // A DBNull or empty acso() value removes the anry() and ansd() blocks around
                // ansd() instead of filling the token.
                if (Operators.CompareString(text5, "", false) != 0)
                {
                    s = s.Replace((string)ResourceStrings.ansd(), text5);
                }
                else
                {
                    int num2 = s.IndexOf((string)ResourceStrings.ansd());
                    if (num2 != -1)
                    {
                        this.RemoveBlock(ref s, (string)ResourceStrings.anry(), num2, (string)ResourceStrings.anrz(), (string)ResourceStrings.ansa());
                        this.RemoveBlock(ref s, (string)ResourceStrings.ansd(), num2, (string)ResourceStrings.anrz(), (string)ResourceStrings.ansa());
                    }
                }
                // The afvl() text, with DBNull read as "", is substituted last and has no removal
                // path, so an empty value leaves an empty field.
                s = s.Replace((string)ResourceStrings.anse(), text6);
                result = s;
                return result;
            }
        }

        /// <summary>
        /// Fills the anro() template with the ypb() text of the first EtcExamTable row for the
        /// consult. The row's amzz() value keys the heading links in collapsed mode.
        /// </summary>
        private string RenderAttachmentConsult(int consultId, bool expanded)
        {
            DataRow[] array = EtcExamTable.Select((string)ResourceStrings.amzx() + Conversions.ToString(consultId));
            string result;
            if (array.Length == 0)
            {
                result = "";
                return result;
            }
            else
            {
                DataRow dataRow = array[0];
                int num = Conversions.ToInteger(dataRow[(string)ResourceStrings.amzz()]);
                string s;
                try
                {
                    s = Conversions.ToString(TemplateTable.Rows[0][(string)ResourceStrings.anro()]);
                }
                catch (Exception exception2)
                {
                    ProjectData.SetProjectError(exception2);
                    Exception ex;
                    ex = exception2;

                    s = "";
                    ProjectData.ClearProjectError();
                }
                s = this.CleanTemplate(s);
                if (expanded)
                {
                    this.RemoveHeadingBlocks(ref s);
                }
                else
                {
                    this.TagHeadingLinks(ref s, BlockMarkerD, num);
                }
                string text = Conversions.ToString(dataRow[(string)ResourceStrings.ypb()]);
                text = text.Replace((string)ResourceStrings.ypq(), (string)ResourceStrings.anrp());
                s = s.Replace((string)ResourceStrings.anrq(), text);
                result = s;
                return result;
            }
        }

        /// <summary>
        /// Renders every TreatTable row for the consult. The anrj() outer template wraps the rows,
        /// and the anrl() row template is filled per row by FillNoteTemplate with a 1-based
        /// position.
        /// </summary>
        private string RenderNoteConsult(int consultId, bool expanded)
        {
            string prev = "";
            // Rows are ordered by anrh(). The key for TagHeadingLinks comes from anri() of the
            // first row in that order.
            DataRow[] array = TreatTable.Select((string)ResourceStrings.amzx() + Conversions.ToString(consultId), (string)ResourceStrings.anrh());
            string result;
            if (array.Length == 0)
            {
                result = "";
                return result;
            }
            else
            {
                int num = Conversions.ToInteger(array[0][(string)ResourceStrings.anri()]);
                string text;
                try
                {
                    text = Conversions.ToString(TemplateTable.Rows[0][(string)ResourceStrings.anrj()]);
                }
                catch (Exception exception2)
                {
                    ProjectData.SetProjectError(exception2);
                    Exception ex;
                    ex = exception2;

                    text = "";
                    ProjectData.ClearProjectError();
                }
                text = this.CleanTemplate(text);
                // In expanded mode the anrk() token is removed from the outer template before its
                // heading blocks are stripped.
                if (expanded)
                {
                    text = text.Replace((string)ResourceStrings.anrk(), "");
                }
                if (expanded)
                {
                    this.RemoveHeadingBlocks(ref text);
                }
                else
                {
                    this.TagHeadingLinks(ref text, BlockMarkerE, num);
                }
                string text2;
                try
                {
                    text2 = Conversions.ToString(TemplateTable.Rows[0][(string)ResourceStrings.anrl()]);
                }
                catch (Exception exception3)
                {
                    ProjectData.SetProjectError(exception3);
                    Exception ex2;
                    ex2 = exception3;

                    text2 = "";
                    ProjectData.ClearProjectError();
                }
                text2 = this.CleanTemplate(text2);
                // Expanded mode also removes the anrm() token from the row template, so every row
                // rendered from it lacks that token.
                if (expanded)
                {
                    text2 = text2.Replace((string)ResourceStrings.anrm(), "");
                }
                StringBuilder stringBuilder = new StringBuilder();
                int num2 = 0;
                int num3 = checked(array.Length - 1);
                int num4 = num2;
                // FillNoteTemplate receives the position as num4 + 1, so the first row is numbered
                // 1.
                for (; num4 <= num3; num4 = checked(num4 + 1))
                {
                    DataRow row = array[num4];
                    stringBuilder.Append(this.FillNoteTemplate(row, text2, checked(num4 + 1)));
                }
                // The rows, concatenated in sorted order, replace the anrn() token in the outer
                // template.
                prev = text.Replace((string)ResourceStrings.anrn(), stringBuilder.ToString());
                result = prev;
                return result;
            }
        }
    }
}
