/*
 * Moves data between files and the database for the main window. ImportWorkbookToDatabase reads
 * one sheet of a workbook in the resource folder over OLE DB. It then opens one SQL Server
 * transaction in which a leading command runs, BuildInsertCommand sends every sheet row as a
 * single batched command, and SyncBmStaffSettings runs on the same SqlCommand. ExportRecordAssets
 * does the reverse for one settings row, writing its text columns to files and its image columns
 * to PNG files under a path prefix. ExtractBetween and IsBlankText cut a trimmed, non-blank value
 * out of a larger string.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.OleDb;
using System.Data.SqlClient;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using App.Settings;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class MDIParentStart : Form
	{
        /// <summary>
        /// Deletes the files directly inside folder str_i. Any exception, such as a missing folder,
        /// is caught and dropped, so the caller gets no sign of failure.
        /// </summary>
        private void DeleteFilesInFolder(string str_i)
        {
            try
            {
                // Directory.GetFiles without a search option lists only top-level files, so
                // subfolders and their contents are left in place.
                List<string> li_file_pathes = new List<string>(Directory.GetFiles(str_i));

                FileUtility.DeleteFiles(li_file_pathes);
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Writes the first row of a settings query out as files whose paths all start with str_m.
        /// The method joins str_m and each file name directly, so a folder prefix must already end
        /// with a separator. One try covers the whole method: the first failing column stops the
        /// rest, leaves the files already written, and reports nothing to the caller.
        /// </summary>
        private void ExportRecordAssets(string str_m)
        {
            try
            {
                // The query text is the ResourceStrings abtr and yqa pieces joined around
                // AppConfig.wG, and it runs against AppConfig.ConnectionString2.
                string sql = (string)ResourceStrings.abtr() + AppConfig.wG + (string)ResourceStrings.yqa();
                DataTable table_setting = new DataTable();
                using (SqlDataAdapter sql_result = new SqlDataAdapter(sql, AppConfig.ConnectionString2))
                {
                    sql_result.Fill(table_setting);
                }
                // An empty result writes no file at all. Only row 0 is read, even when the query
                // returns more rows.
                if (table_setting.Rows.Count > 0)
                {
                    DataRow row = table_setting.Rows[0];
                    // FileUtility.xhh() chooses which pair of text columns is exported: abts and
                    // abtt to the e and no names, or abtu and abtv to the nm and nn names. The
                    // other pair is not written in that run.
                    if (FileUtility.xhh())
                    {
                        if (!Information.IsDBNull(row[(string)ResourceStrings.abts()]))
                        {
                            // The StreamWriter is opened with append set to false, so an existing
                            // file is overwritten. Its encoding comes from ResourceStrings.zzp. A
                            // DBNull column is skipped and leaves any earlier file at that path as
                            // it was.
                            using (StreamWriter writer = new StreamWriter(str_m + AppConfig.e, false, Encoding.GetEncoding((string)ResourceStrings.zzp())))
                            {
                                writer.Write(Conversions.ToString(row[(string)ResourceStrings.abts()]));
                            }
                        }
                        if (!Information.IsDBNull(row[(string)ResourceStrings.abtt()]))
                        {
                            using (StreamWriter writer = new StreamWriter(str_m + AppConfig.no, false, Encoding.GetEncoding((string)ResourceStrings.zzp())))
                            {
                                writer.Write(Conversions.ToString(row[(string)ResourceStrings.abtt()]));
                            }
                        }
                    }
                    else
                    {
                        if (!Information.IsDBNull(row[(string)ResourceStrings.abtu()]))
                        {
                            using (StreamWriter writer = new StreamWriter(str_m + AppConfig.nm, false, Encoding.GetEncoding((string)ResourceStrings.zzp())))
                            {
                                writer.Write(Conversions.ToString(row[(string)ResourceStrings.abtu()]));
                            }
                        }
                        if (!Information.IsDBNull(row[(string)ResourceStrings.abtv()]))
                        {
                            using (StreamWriter writer = new StreamWriter(str_m + AppConfig.nn, false, Encoding.GetEncoding((string)ResourceStrings.zzp())))
                            {
                                writer.Write(Conversions.ToString(row[(string)ResourceStrings.abtv()]));
                            }
                        }
                    }
                    // One ImageConverter is shared by all 21 image columns that follow. Each
                    // column is cast to byte[], turned into a Bitmap, and saved as PNG under its
                    // own name from ResourceStrings.
                    ImageConverter converter = new ImageConverter();
                    // Each image block follows the same rule: skip DBNull, otherwise convert and
                    // save. A value that is not a byte[], or bytes that are not an image, throw
                    // and end the export at that column.
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abtw()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abtw()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abtx(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abty()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abty()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abtz(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abua()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abua()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abub(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abuc()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abuc()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abud(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abue()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abue()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abuf(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abug()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abug()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abuh(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abui()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abui()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abuj(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abuk()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abuk()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abul(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abum()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abum()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abun(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abuo()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abuo()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abup(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abuq()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abuq()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abur(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abus()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abus()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abut(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abuu()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abuu()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abuv(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abuw()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abuw()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abux(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abuy()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abuy()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abuz(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abva()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abva()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abvb(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    // The blocks run in a fixed order, so a failure here leaves every image up to
                    // this point already saved and none of the later ones.
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abvc()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abvc()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abvd(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abve()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abve()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abvf(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abvg()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abvg()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abvh(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abvi()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abvi()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abvj(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                    if (!Information.IsDBNull(row[(string)ResourceStrings.abvk()]))
                    {
                        using (Bitmap bmap_temp = (Bitmap)converter.ConvertFrom((byte[])row[(string)ResourceStrings.abvk()]))
                        {
                            bmap_temp.Save(str_m + (string)ResourceStrings.abvl(), System.Drawing.Imaging.ImageFormat.Png);
                        }
                    }
                }
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Returns the text that follows the first occurrence of str_s2 in str_s1, up to the next
        /// ResourceStrings.abtq, trimmed. For example, a marker of length 3 found at index 5 gives
        /// start 8, and a terminator found at index 12 gives Substring(8, 4), which is then
        /// trimmed.
        /// </summary>
        private string ExtractBetween(string str_s1, string str_s2)
        {
            string result = "";
            // If the marker is absent, the method returns "". An empty str_s2 is always contained,
            // so the search then starts at index 0.
            if (str_s1.Contains(str_s2))
            {
                int start = checked(str_s1.IndexOf(str_s2) + str_s2.Length);
                // The terminator search begins after the marker, so a terminator that comes
                // earlier in the string is ignored. If no terminator follows, the method returns
                // "" rather than the rest of the string.
                int end = str_s1.IndexOf((string)ResourceStrings.abtq(), start);
                if (end < 0)
                {
                    return result;
                }
                string text = str_s1.Substring(start, checked(end - start)).Trim();
                // Text that IsBlankText reports as blank is returned as "". Otherwise the trimmed
                // text is returned as is, not the narrowed copy that IsBlankText works on.
                if (!IsBlankText(text))
                {
                    result = text;
                }
                else
                {
                    result = "";
                }
            }
            return result;
        }

        /// <summary>
        /// Reports whether a string holds nothing once three ResourceStrings values are removed. It
        /// works on a local copy, so the caller's string is unchanged. An empty input returns true.
        /// </summary>
        private bool IsBlankText(string str_s1)
        {
            // VbStrConv.Narrow turns wide characters into their narrow forms first, so the
            // removals below also catch the wide forms of those strings.
            str_s1 = Strings.StrConv(str_s1, VbStrConv.Narrow);
            str_s1 = str_s1.Replace((string)ResourceStrings.xtr(), "");
            str_s1 = str_s1.Replace((string)ResourceStrings.abtp(), "");
            str_s1 = str_s1.Replace((string)ResourceStrings.xtt(), "");
            bool result = str_s1.Length == 0;
            return result;
        }

        /// <summary>
        /// Returns true when the workbook file is missing or its rows were all written and
        /// committed. It returns false when the sheet cannot be read, the sheet has no rows, or any
        /// database step fails.
        /// </summary>
        private bool ImportWorkbookToDatabase()
        {
            bool result = false;
            string sysneedsExcelFile = (string)ResourceStrings.abtk();
            // The path is built from AppConfig.PATH_RESOURCE_DIR plus two ResourceStrings parts.
            // Path.GetFullPath resolves it against the current directory when the result is
            // relative.
            string path = Path.GetFullPath(AppConfig.PATH_RESOURCE_DIR + (string)ResourceStrings.abtl() + sysneedsExcelFile);
            if (File.Exists(path))
            {
                DataTable table = null;
                try
                {
                    string sheetName = (string)ResourceStrings.abtm();
                    DataSet dataSet = new DataSet();
                    // The OLE DB connection string is assembled around the full workbook path and
                    // AppConfig.EncodedKeyPart4. A read failure in this block returns false at
                    // once, before any database work.
                    string connectionString = (string)ResourceStrings.abtn() + path + (string)ResourceStrings.abto() + AppConfig.EncodedKeyPart4 + (string)ResourceStrings.aapp();
                    using (OleDbConnection oleDbConnection = new OleDbConnection(connectionString))
                    {
                        OleDbDataAdapter oleDbDataAdapter = new OleDbDataAdapter();
                        oleDbDataAdapter.SelectCommand = new OleDbCommand((string)ResourceStrings.ypv() + sheetName + (string)ResourceStrings.yqa(), oleDbConnection);
                        oleDbDataAdapter.FillSchema(dataSet, SchemaType.Mapped);
                        // AddWithKey lets Fill add any columns and key information that are
                        // missing from the table it creates under sheetName.
                        oleDbDataAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey;
                        oleDbDataAdapter.Fill(dataSet, sheetName);
                    }
                    // Fill stores the rows under the sheet name, so the table is looked up by that
                    // same name. An unknown name yields null, which the check below treats like an
                    // empty sheet.
                    table = dataSet.Tables[sheetName];
                }
                catch (Exception)
                {
                    return false;
                }
                // An empty sheet leaves result false and never touches the database, which keeps
                // BuildInsertCommand from receiving zero rows.
                if (table != null && table.Rows.Count > 0)
                {
                    try
                    {
                        using (SqlConnection sqlConnection = new SqlConnection(AppConfig.ConnectionString2))
                        {
                            sqlConnection.Open();
                            SqlCommand sqlCommand = sqlConnection.CreateCommand();
                            // All three commands share this SqlCommand and its transaction, so
                            // they commit or fail as one unit.
                            sqlCommand.Transaction = sqlConnection.BeginTransaction();
                            // This leading command is built from ResourceStrings yyl and yqa
                            // joined around AppConfig.ws. It runs before the inserts, which use
                            // the same AppConfig.ws.
                            sqlCommand.CommandText = (string)ResourceStrings.yyl() + AppConfig.ws + (string)ResourceStrings.yqa();
                            sqlCommand.ExecuteNonQuery();
                            // BuildInsertCommand replaces CommandText with the batch, and
                            // SyncBmStaffSettings then receives the command with that text still
                            // set.
                            BuildInsertCommand(sqlCommand, table);
                            SyncBmStaffSettings(sqlCommand);
                            // Commit is reached only if every step succeeded. On an exception,
                            // disposing the connection with the transaction uncommitted rolls the
                            // transaction back, and the catch returns false.
                            sqlCommand.Transaction.Commit();
                        }
                        result = true;
                    }
                    catch (Exception)
                    {
                        result = false;
                    }
                }
            }
            else
            {
                // A missing workbook counts as success, so the caller carries on as if nothing
                // needed importing.
                result = true;
            }
            return result;
        }

        /// <summary>
        /// Appends one statement per row of table_sysneeds to a StringBuilder and runs them all in
        /// one ExecuteNonQuery on the caller's command and transaction. The caller must pass at
        /// least one row, because an empty batch would leave CommandText empty.
        /// </summary>
        private void BuildInsertCommand(SqlCommand sql, DataTable table_sysneeds)
        {
            try
            {
                StringBuilder stringBuilder = new StringBuilder();
                foreach (DataRow dataRow in table_sysneeds.Rows)
                {
                    // Conversions.ToInteger throws on a DBNull or non-numeric serial value. The
                    // catch below then ends the whole batch, and the caller's transaction with it.
                    int serialNo = Conversions.ToInteger(dataRow[(string)ResourceStrings.abtd()]);
                    string code;
                    // A numeric code is rounded by Conversions.ToInteger, which rounds halves to
                    // even (2.5 gives 2, 3.5 gives 4). It is then formatted with the
                    // ResourceStrings.abtf format. A non-numeric code becomes "".
                    if (Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(dataRow[(string)ResourceStrings.abte()])))
                    {
                        int codeNumber = Conversions.ToInteger(dataRow[(string)ResourceStrings.abte()]);
                        code = codeNumber.ToString((string)ResourceStrings.abtf());
                    }
                    else
                    {
                        code = "";
                    }
                    string field1;
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataRow[(string)ResourceStrings.abtg()])))
                    {
                        // Every text field has each ResourceStrings.ydw replaced with yry. That is
                        // the same ydw string appended after each wrapped value below. Fields 1
                        // and 2 keep their surrounding whitespace, while fields 3 to 8 are trimmed
                        // after the replacement.
                        field1 = Conversions.ToString(dataRow[(string)ResourceStrings.abtg()]).Replace((string)ResourceStrings.ydw(), (string)ResourceStrings.yry());
                    }
                    else
                    {
                        field1 = "";
                    }
                    string field2;
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataRow[(string)ResourceStrings.abth()])))
                    {
                        field2 = Conversions.ToString(dataRow[(string)ResourceStrings.abth()]).Replace((string)ResourceStrings.ydw(), (string)ResourceStrings.yry());
                    }
                    else
                    {
                        field2 = "";
                    }
                    string rawField3;
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataRow[(string)ResourceStrings.abti()])))
                    {
                        rawField3 = Conversions.ToString(dataRow[(string)ResourceStrings.abti()]);
                    }
                    else
                    {
                        rawField3 = "";
                    }
                    string field3 = rawField3.Replace((string)ResourceStrings.ydw(), (string)ResourceStrings.yry()).Trim();
                    string rawField4;
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataRow[(string)ResourceStrings.yxd()])))
                    {
                        rawField4 = Conversions.ToString(dataRow[(string)ResourceStrings.yxd()]);
                    }
                    else
                    {
                        rawField4 = "";
                    }
                    string field4 = rawField4.Replace((string)ResourceStrings.ydw(), (string)ResourceStrings.yry()).Trim();
                    string rawField5;
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataRow[(string)ResourceStrings.yxb()])))
                    {
                        rawField5 = Conversions.ToString(dataRow[(string)ResourceStrings.yxb()]);
                    }
                    else
                    {
                        rawField5 = "";
                    }
                    string field5 = rawField5.Replace((string)ResourceStrings.ydw(), (string)ResourceStrings.yry()).Trim();
                    // emptyField and trailingField are never assigned anything but "", so those
                    // two positions always hold an empty wrapped value.
                    string emptyField = "";
                    string rawField6;
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataRow[(string)ResourceStrings.abtj()])))
                    {
                        rawField6 = Conversions.ToString(dataRow[(string)ResourceStrings.abtj()]);
                    }
                    else
                    {
                        rawField6 = "";
                    }
                    string field6 = rawField6.Replace((string)ResourceStrings.ydw(), (string)ResourceStrings.yry()).Trim();
                    string rawField7;
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataRow[(string)ResourceStrings.yrr()])))
                    {
                        rawField7 = Conversions.ToString(dataRow[(string)ResourceStrings.yrr()]);
                    }
                    else
                    {
                        rawField7 = "";
                    }
                    string field7 = rawField7.Replace((string)ResourceStrings.ydw(), (string)ResourceStrings.yry()).Trim();
                    string rawField8;
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataRow[(string)ResourceStrings.yrs()])))
                    {
                        rawField8 = Conversions.ToString(dataRow[(string)ResourceStrings.yrs()]);
                    }
                    else
                    {
                        rawField8 = "";
                    }
                    string field8 = rawField8.Replace((string)ResourceStrings.ydw(), (string)ResourceStrings.yry()).Trim();
                    object numberValue;
                    // A non-numeric value falls back to the object from ResourceStrings.absg, cast
                    // to string. A numeric one is rounded to an int and written in its default
                    // string form.
                    if (!Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(dataRow[(string)ResourceStrings.yrt()])))
                    {
                        numberValue = ResourceStrings.absg();
                    }
                    else
                    {
                        int number = Conversions.ToInteger(dataRow[(string)ResourceStrings.yrt()]);
                        numberValue = number.ToString();
                    }
                    string numberField = (string)numberValue;
                    string trailingField = "";
                    // Each row starts with ResourceStrings.zej joined to AppConfig.ws, followed by
                    // absx and the serial number. The serial number is written without a wrapper.
                    stringBuilder.Append((string)ResourceStrings.zej() + AppConfig.ws);
                    stringBuilder.Append((string)ResourceStrings.absx());
                    stringBuilder.Append(Conversions.ToString(serialNo));
                    // The eleven text positions are each written as zfi + value + ydw, in this
                    // fixed order: code, field1 to field5, the empty field, field6 to field8.
                    stringBuilder.Append((string)ResourceStrings.zfi() + code + (string)ResourceStrings.ydw());
                    stringBuilder.Append((string)ResourceStrings.zfi() + field1 + (string)ResourceStrings.ydw());
                    stringBuilder.Append((string)ResourceStrings.zfi() + field2 + (string)ResourceStrings.ydw());
                    stringBuilder.Append((string)ResourceStrings.zfi() + field3 + (string)ResourceStrings.ydw());
                    stringBuilder.Append((string)ResourceStrings.zfi() + field4 + (string)ResourceStrings.ydw());
                    stringBuilder.Append((string)ResourceStrings.zfi() + field5 + (string)ResourceStrings.ydw());
                    stringBuilder.Append((string)ResourceStrings.zfi() + emptyField + (string)ResourceStrings.ydw());
                    stringBuilder.Append((string)ResourceStrings.zfi() + field6 + (string)ResourceStrings.ydw());
                    stringBuilder.Append((string)ResourceStrings.zfi() + field7 + (string)ResourceStrings.ydw());
                    stringBuilder.Append((string)ResourceStrings.zfi() + field8 + (string)ResourceStrings.ydw());
                    // The number field is prefixed with ResourceStrings.ypo and written without
                    // the zfi/ydw wrapper. After it come the empty trailing field and ytg, which
                    // closes the row.
                    stringBuilder.Append((string)ResourceStrings.ypo() + numberField);
                    stringBuilder.Append((string)ResourceStrings.zfi() + trailingField + (string)ResourceStrings.ydw());
                    stringBuilder.Append((string)ResourceStrings.ytg());
                }
                // The whole sheet goes to the server in one round trip, so a failure in any row
                // rejects the batch as a whole.
                sql.CommandText = stringBuilder.ToString();
                sql.ExecuteNonQuery();
            }
            catch (Exception ex)
            {
                // Only the message is carried into the new exception; the original type and stack
                // trace are dropped. ImportWorkbookToDatabase catches it and returns false.
                throw new Exception(ex.Message);
            }
        }
	}
}
