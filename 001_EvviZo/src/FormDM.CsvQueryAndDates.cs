/*
 * Runs a query against a file through a provider factory and loads the result into
 * this.ImportTable, lists names from an OleDb schema table, merges DataTables while skipping rows
 * whose g.kk.aauf() value already finds a match among kept rows, presets a one-month date range,
 * and checks dates typed into text boxes. setQuery reports success as a bool instead of throwing.
 * It replaces this.ImportTable and may append one row built from column names. The date boxes
 * share the field this.EnteredDateText. Each Enter handler saves the box's text, and the matching
 * Leave handler either rewrites the text in the g.kk.ydn() format or shows a dialog and puts the
 * saved text back. An Enter must therefore run before its Leave for the restore to bring back the
 * right value.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Data.OleDb;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using w;
using g;
using C1.C1Report;
using C1.C1Excel;
using C1.Win.C1Input;
namespace EvviZo
{
	public partial class FormDM : Form
	{
        /// <summary>
        /// Returns true only when the first query's reader was loaded without an exception; every
        /// failure is caught and becomes false. If creating or opening the connection throws, this
        /// happens before this.ImportTable is replaced, so the table keeps its earlier content
        /// while the result is false. A successful query with no rows leads to a second run of the
        /// same query, which can append one row of column names.
        /// </summary>
        private bool setQuery(string oldcvsfpath, string strSQL)
        {
            bool result = false;
            try
            {
                DbProviderFactory dbProviderFactory = System.Data.Common.DbProviderFactories.GetFactory(g.kk.airv());
                DbConnection con = dbProviderFactory.CreateConnection();
                try
                {
                    DbConnectionStringBuilder connectionStringBuilder = dbProviderFactory.CreateConnectionStringBuilder();
                    connectionStringBuilder[ g.kk.airw()] = g.kk.airx();
                    connectionStringBuilder[ g.kk.airy()] = oldcvsfpath;
                    // The builder gets its keys and values from g.kk. Only the g.kk.airz() entry
                    // differs between this connection and the one used for the empty-result retry:
                    // this one uses g.kk.aisa(), the retry uses g.kk.aisc(), and both set it only
                    // when the file extension equals g.kk.ykh().
                    if (Path.GetExtension(oldcvsfpath).Equals( g.kk.ykh()))
                    {
                        connectionStringBuilder[ g.kk.airz()] =  g.kk.aisa();
                    }
                    con.ConnectionString = connectionStringBuilder.ToString();
                    con.Open();
                    DbCommand dbCommand = dbProviderFactory.CreateCommand();
                    dbCommand.Connection = con;
                    // strSQL is placed between a fixed prefix and suffix. The same text is built
                    // again for the retry, and strSQL also appears in the warning dialog at the
                    // end.
                    dbCommand.CommandText =  g.kk.aisb() + strSQL +  g.kk.zjl();
                    // this.ImportTable is replaced before the query runs, so a failed query leaves it as
                    // an empty table, not the previous result.
                    this.ImportTable = new DataTable();
                    try
                    {
                        DbDataReader dataReader = dbCommand.ExecuteReader();
                        try
                        {
                            this.ImportTable.Load(dataReader);
                        }
                        finally
                        {
                            if (dataReader != null)
                                ((System.IDisposable)dataReader).Dispose();
                        }
                        // result becomes true only after Load returns, so it stays false if
                        // ExecuteReader or Load throws.
                        result = true;
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        Exception ex2 = ex;
                        result = false;
                        ProjectData.ClearProjectError();
                    }
                }
                finally
                {
                    if (con != null)
                        ((System.IDisposable)con).Dispose();
                }
            }
            catch (Exception ex3)
            {
                ProjectData.SetProjectError(ex3);
                Exception ex = ex3;
                result = false;
                ProjectData.ClearProjectError();
            }
            // Runs only when the first query succeeded but returned no rows. The retry loads into
            // a separate table whose data is never copied; its row count only decides whether a
            // row is appended to this.ImportTable.
            if (result && this.ImportTable.Rows.Count == 0)
            {
                DataTable dataTable = new DataTable();
                try
                {
                    DbProviderFactory dbProviderFactory = System.Data.Common.DbProviderFactories.GetFactory( g.kk.airv());
                    DbConnection con = dbProviderFactory.CreateConnection();
                    try
                    {
                        DbConnectionStringBuilder connectionStringBuilder = dbProviderFactory.CreateConnectionStringBuilder();
                        connectionStringBuilder[ g.kk.airw()] =  g.kk.airx();
                        connectionStringBuilder[ g.kk.airy()] = oldcvsfpath;
                        if (Path.GetExtension(oldcvsfpath).Equals( g.kk.ykh()))
                        {
                            connectionStringBuilder[ g.kk.airz()] =  g.kk.aisc();
                        }
                        con.ConnectionString = connectionStringBuilder.ToString();
                        con.Open();
                        DbCommand dbCommand = dbProviderFactory.CreateCommand();
                        dbCommand.Connection = con;
                        dbCommand.CommandText =  g.kk.aisb() + strSQL +  g.kk.zjl();
                        try
                        {
                            DbDataReader dataReader = dbCommand.ExecuteReader();
                            try
                            {
                                dataTable.Load(dataReader);
                            }
                            finally
                            {
                                if (dataReader != null)
                                    ((System.IDisposable)dataReader).Dispose();
                            }
                        }
                        catch (Exception ex)
                        {
                            // Errors in the retry are swallowed and leave dataTable empty, so no
                            // row is appended and result stays true.
                            ProjectData.SetProjectError(ex);
                            Exception ex2 = ex;
                            ProjectData.ClearProjectError();
                        }
                    }
                    finally
                    {
                        if (con != null)
                            ((System.IDisposable)con).Dispose();
                    }
                }
                catch (Exception ex3)
                {
                    ProjectData.SetProjectError(ex3);
                    Exception ex = ex3;
                    ProjectData.ClearProjectError();
                }
                // The appended row is built from this.ImportTable's own column names, not from the
                // retry's data, with one cell for each column index from 0 to Count - 1.
                if (dataTable.Rows.Count > 0)
                {
                    DataRow dataRow = this.ImportTable.NewRow();
                    int num = 0;
                    int num2 = checked(this.ImportTable.Columns.Count - 1);
                    int num3 = num;
                    while (num3 <= num2)
                    {
                        string text = this.ImportTable.Columns[num3].ColumnName;
                        // A column named g.kk.abfo() followed by its one-based position becomes an
                        // empty cell. For example, the column at index 2 is blanked when its name
                        // is g.kk.abfo() + "3". CompareString with false compares as binary text,
                        // so case must match.
                        if (Operators.CompareString( text, g.kk.abfo() + Conversions.ToString(checked(num3 + 1)), false) == 0)
                        {
                            text = "";
                        }
                        else if (text.StartsWith( g.kk.aisd()))
                        {
                            // A name starting with g.kk.aisd() loses its first three characters
                            // and gets g.kk.afry() in front instead.
                            text =  g.kk.afry() + text.Substring(3);
                        }
                        dataRow[num3] = text;
                        num3 = checked(num3 + 1);
                    }
                    this.ImportTable.Rows.Add(dataRow);
                }
            }
            // This check runs whatever the result, including on a table kept after a connection
            // failure. A single-column table whose first cell is DBNull triggers a warning that
            // quotes strSQL. The return value is not changed.
            if (this.ImportTable != null && this.ImportTable.Columns.Count == 1 && this.ImportTable.Rows.Count > 0 && System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(this.ImportTable.Rows[0][0]) is System.DBNull)
            {
                MessageBox.Show( g.kk.aise() + strSQL +  g.kk.aisf(),  g.kk.acio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            return result;
        }
        /// <summary>
        /// Opens an OleDb connection whose string is g.kk.airq() + FileFullPath + g.kk.airr() and
        /// reads the schema collection named by g.kk.airs(). It returns the g.kk.adgn() value of
        /// each schema row, in schema order. Any exception is swallowed, so the caller gets an
        /// empty or partial list instead of an error.
        /// </summary>
        private List<string> setCSVFile(string FileFullPath)
        {
            List<string> list = new List<string>();
            try
            {
                DataTable dataTable;
                OleDbConnection oleDbConnection = new OleDbConnection();
                try
                {
                    oleDbConnection.ConnectionString =  g.kk.airq() + FileFullPath + g.kk.airr();
                    oleDbConnection.Open();
                    dataTable = oleDbConnection.GetSchema( g.kk.airs());
                    oleDbConnection.Close();
                }
                finally
                {
                    if (oleDbConnection != null)
                        ((System.IDisposable)oleDbConnection).Dispose();
                }
                IEnumerator enumerator = null;
                try
                {
                    enumerator = dataTable.Rows.GetEnumerator();
                    while (enumerator.MoveNext())
                    {
                        DataRow dataRow = (DataRow)enumerator.Current;
                        string text = dataRow[g.kk.adgn()].ToString();
                        // A name containing g.kk.airt() or g.kk.airu() anywhere is skipped.
                        // IndexOf without a StringComparison compares by the current culture.
                        if (text.IndexOf(g.kk.airt()) != -1 || text.IndexOf(g.kk.airu()) != -1)
                        {
                            continue;
                        }
                        list.Add(text);
                    }
                }
                finally
                {
                    if (enumerator is System.IDisposable)
                        (enumerator as System.IDisposable).Dispose();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                ProjectData.ClearProjectError();
            }
            return list;
        }
        /// <summary>
        /// Returns a new table with dt's schema and a subset of its rows; dt itself is not changed.
        /// A row whose g.kk.aauf() value is null or empty is always kept. Any other row is kept
        /// only when Select on the rows kept so far, with the filter g.kk.adtv() + value +
        /// g.kk.ydw(), finds nothing. The order of dt therefore decides which row survives: if the
        /// second row's filter matches the first row, the second is dropped, while a third row with
        /// an empty key is kept without any Select.
        /// </summary>
        private DataTable MergeAll(DataTable dt)
        {
            DataTable dataTable = dt.Clone();
            IEnumerator enumerator = dt.Rows.GetEnumerator();
            try
            {
                while (enumerator.MoveNext())
                {
                    DataRow dataRow = (DataRow)enumerator.Current;
                    if (dataRow[g.kk.aauf()] is System.DBNull || Conversions.ToString(dataRow[g.kk.aauf()]).Equals(""))
                    {
                        dataTable.ImportRow(dataRow);
                    }
                    else if (dataTable.Select(g.kk.adtv() + Conversions.ToString(dataRow[g.kk.aauf()]) + g.kk.ydw()).Length == 0)
                    {
                        dataTable.ImportRow(dataRow);
                    }
                }
            }
            finally
            {
                if (enumerator is System.IDisposable)
                    (enumerator as System.IDisposable).Dispose();
            }
            return dataTable;
        }
        /// <summary>
        /// Applies the same rule as the single-table overload across the whole list in order. Each
        /// row is checked against all rows kept so far, including rows from earlier tables. The
        /// result takes dtlist[0]'s schema, so the list needs at least one table, since dtlist[0]
        /// throws on an empty list. Rows of later tables are imported into that schema.
        /// </summary>
        private DataTable MergeAll(List<DataTable> dtlist)
        {
            DataTable dataTable = dtlist[0].Clone();
            List<DataTable>.Enumerator enumerator = dtlist.GetEnumerator();
            try
            {
                while (enumerator.MoveNext())
                {
                    DataTable current = enumerator.Current;
                    IEnumerator enumerator2 = current.Rows.GetEnumerator();
                    try
                    {
                        while (enumerator2.MoveNext())
                        {
                            DataRow dataRow = (DataRow)enumerator2.Current;
                            if (dataRow[g.kk.aauf()] is System.DBNull || Conversions.ToString(dataRow[g.kk.aauf()]).Equals(""))
                            {
                                dataTable.ImportRow(dataRow);
                            }
                            else if (dataTable.Select(Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(g.kk.adtv(), dataRow[g.kk.aauf()]), g.kk.ydw()))).Length == 0)
                            {
                                // Here the filter is built with ConcatenateObject from the raw
                                // cell value, whereas the single-table overload first converts the
                                // value with Conversions.ToString.
                                dataTable.ImportRow(dataRow);
                            }
                        }
                    }
                    finally
                    {
                        if (enumerator2 is System.IDisposable)
                            (enumerator2 as System.IDisposable).Dispose();
                    }
                }
            }
            finally
            {
                enumerator.Dispose();
            }
            return dataTable;
        }
        /// <summary>
        /// Fills a start box and an end box with a one-month span. When str種別 equals g.kk.ahtp()
        /// (case must match) the start is today; otherwise it is today plus one month. The start is
        /// written in the g.kk.ahyk() format. The end is that text parsed back, plus one month,
        /// minus one day: a start on the 15th ends on the 14th of the next month. AddMonths clamps
        /// to month end, so a start on the 31st before a 30-day month goes to the 30th and ends on
        /// the 29th.
        /// </summary>
        private void 開始終了を今日から1ヶ月設定(TextBox TB_入力開始日, TextBox TB_入力終了日, string str種別)
        {
            DateTime value = Operators.CompareString(str種別, g.kk.ahtp(), false) != 0 ? DateAndTime.Today.AddMonths(1) : DateAndTime.Today;
            string text = value.ToString( g.kk.ahyk());
            // The end is formatted by Conversions.ToString, not by g.kk.ahyk(), so the two boxes
            // can differ in format. Conversions.ToDate needs the g.kk.ahyk() text to parse back as
            // a date, or this line throws.
            string text2 = Conversions.ToString(Conversions.ToDate(text).AddMonths(1).AddDays(-1.0));
            TB_入力開始日.Text = text;
            TB_入力終了日.Text = text2;
        }
        private void TB名字_TextChanged(object sender, EventArgs e)
		{
		}
        private void TB名字_MouseClick(object sender, C1.C1Report.ReportEventArgs e)
        {
            // Passes the sender and arguments on unchanged to CVer.コード挿入1_clsFormDMref.
            CVer.コード挿入1_clsFormDMref(sender, e);
        }
        private void 日付FromLeave(object sender, EventArgs e)
        {
            // this.EnteredDateText holds the value the box had on entry, which the Leave handlers restore when
            // input is rejected.
            this.EnteredDateText = ((TextBox)sender).Text;
        }
        /// <summary>
        /// Checks a start-date box on Leave through CVer.DatePicker. On success the text is
        /// rewritten in the g.kk.ydn() format and the saved text is cleared. On failure, whatever
        /// DatePicker left in its ref argument becomes the dialog message; the saved text is then
        /// put back and cleared, and focus returns to the box.
        /// </summary>
        private void TB日付1_from_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            // An empty box is accepted and left empty, and this.EnteredDateText is not cleared on this path.
            if (Operators.CompareString(textBox.Text, "", false) == 0)
            {
                return;
            }
            string text = "";
            if (CVer.DatePicker(textBox.Text, ref text))
            {
                // Conversions.ToDate relies on DatePicker returning true only for text it can
                // parse; otherwise this line throws.
                textBox.Text = Conversions.ToDate(textBox.Text).ToString( g.kk.ydn());
                this.EnteredDateText = "";
                return;
            }
            DialogDefault defaultDialog = new DialogDefault(Conversions.ToString(text),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
            defaultDialog.ShowDialog(this);
            textBox.Text = this.EnteredDateText;
            this.EnteredDateText = "";
            textBox.Focus();
        }
        private void 日付ToEnter(object sender, EventArgs e)
        {
            this.EnteredDateText = ((TextBox)sender).Text;
        }
        /// <summary>
        /// Same checks as TB日付1_from_Leave, except that text equal to g.kk.aiqi() is accepted
        /// without a dialog: the box keeps that text and is disabled.
        /// </summary>
        private void TB日付1_to_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            if (Operators.CompareString(textBox.Text, "", false) == 0)
            {
                return;
            }
            string text = "";
            if (CVer.DatePicker(textBox.Text, ref text))
            {
                textBox.Text = Conversions.ToDate(textBox.Text).ToString( g.kk.ydn());
                this.EnteredDateText = "";
                return;
            }
            // This check runs only after DatePicker has rejected the text. On this path
            // this.EnteredDateText is left as it was saved.
            if (Operators.CompareString(textBox.Text,  g.kk.aiqi(), false) == 0)
            {
                textBox.Enabled = false;
                return;
            }
            DialogDefault defaultDialog = new DialogDefault(Conversions.ToString(text),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
            defaultDialog.ShowDialog(this);
            textBox.Text = this.EnteredDateText;
            this.EnteredDateText = "";
            textBox.Focus();
        }

        private void 日付1fromEnter(object sender, EventArgs e)
        {
            this.EnteredDateText = ((TextBox)sender).Text;
        }
        /// <summary>
        /// Checks a birth-date box with no empty-text shortcut. Information.IsDate returns false
        /// for an empty string, so clearing the box shows the invalid-date dialog and restores the
        /// saved text.
        /// </summary>
        private void TB生年月日_from_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            if (Information.IsDate(textBox.Text))
            {
                DateTime dateTime = Conversions.ToDate(textBox.Text);
                // Years 1950 through 2050 inclusive are accepted; for example, 1949 or 2051 shows
                // the g.kk.abmy() dialog. The non-short-circuit | evaluates both comparisons,
                // which have no side effects.
                if (dateTime.Year < 1950 | dateTime.Year > 2050)
                {
                    DialogDefault defaultDialog = new DialogDefault( g.kk.abmy(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    defaultDialog.ShowDialog(this);
                    textBox.Focus();
                    // Focus is set before the old text is restored, and this.EnteredDateText is not cleared,
                    // unlike in the date-range handlers.
                    textBox.Text = this.EnteredDateText;
                }
                else
                {
                    // The text is parsed again and rewritten in g.kk.ydn(), so every accepted
                    // input shape ends up in one display format.
                    textBox.Text = Conversions.ToDate(textBox.Text).ToString( g.kk.ydn());
                }
            }
            else
            {
                // The invalid-date message joins g.kk.abmz(), today's date in the g.kk.ydn()
                // format, g.kk.abnb(), today's date in the g.kk.abgt() format, and g.kk.abnc().
                DialogDefault defaultDialog = new DialogDefault(
                     g.kk.abmz() + DateAndTime.Today.ToString( g.kk.ydn()) +
                     g.kk.abnb() + DateAndTime.Today.ToString( g.kk.abgt()) +  g.kk.abnc(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                defaultDialog.ShowDialog(this);
                textBox.Focus();
                textBox.Text = this.EnteredDateText;
            }
        }
        private void TB生年月日_from_Enter(object sender, EventArgs e)
        {
            // Saves the text so that a rejected entry in this box can be put back.
            this.EnteredDateText = ((TextBox)sender).Text;
        }
        /// <summary>
        /// Mirrors TB生年月日_from_Leave for the end box, with the same year range, format and restore
        /// order. this.EnteredDateText is not cleared on rejection, so leaving again without
        /// re-entering restores the same saved text.
        /// </summary>
        private void TB生年月日_to_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            if (Information.IsDate(textBox.Text))
            {
                DateTime dateTime = Conversions.ToDate(textBox.Text);
                if (dateTime.Year < 1950 | dateTime.Year > 2050)
                {
                    DialogDefault defaultDialog = new DialogDefault( g.kk.abmy(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    defaultDialog.ShowDialog(this);
                    textBox.Focus();
                    textBox.Text = this.EnteredDateText;
                }
                else
                {
                    textBox.Text = Conversions.ToDate(textBox.Text).ToString( g.kk.ydn());
                }
            }
            else
            {
                DialogDefault defaultDialog = new DialogDefault(
                     g.kk.abmz() + DateAndTime.Today.ToString( g.kk.ydn()) +
                     g.kk.abnb() + DateAndTime.Today.ToString( g.kk.abgt()) +  g.kk.abnc(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                defaultDialog.ShowDialog(this);
                textBox.Focus();
                // Focus is requested first and the saved text is written afterwards, so the box
                // regains focus while it still shows the rejected input.
                textBox.Text = this.EnteredDateText;
            }
        }
        private void TB日付3_Enter(object sender, EventArgs e)
        {
            // Saves the text so that a rejected entry in this box can be put back.
            this.EnteredDateText = ((TextBox)sender).Text;
        }
        /// <summary>
        /// Same checks as the birth-date handlers: the 1950 to 2050 year range, rewriting into the
        /// g.kk.ydn() format, and restoring this.EnteredDateText on rejection.
        /// </summary>
        private void TB日付3_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            if (Information.IsDate(textBox.Text))
            {
                DateTime dateTime = Conversions.ToDate(textBox.Text);
                if (dateTime.Year < 1950 | dateTime.Year > 2050)
                {
                    DialogDefault defaultDialog = new DialogDefault( g.kk.abmy(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    defaultDialog.ShowDialog(this);
                    textBox.Focus();
                    textBox.Text = this.EnteredDateText;
                }
                else
                {
                    textBox.Text = Conversions.ToDate(textBox.Text).ToString( g.kk.ydn());
                }
            }
            else
            {
                DialogDefault defaultDialog = new DialogDefault(
                     g.kk.abmz() + DateAndTime.Today.ToString( g.kk.ydn()) +
                     g.kk.abnb() + DateAndTime.Today.ToString( g.kk.abgt()) +  g.kk.abnc(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                defaultDialog.ShowDialog(this);
                textBox.Focus();
                textBox.Text = this.EnteredDateText;
            }
        }
        private void TB日付4_Enter(object sender, EventArgs e)
        {
            this.EnteredDateText = ((TextBox)sender).Text;
        }
        /// <summary>
        /// Same validation as TB日付3_Leave. Because the check is repeated in each box's handler, a
        /// change to the year range or format has to be made in every Leave handler.
        /// </summary>
        private void TB日付4_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            if (Information.IsDate(textBox.Text))
            {
                DateTime dateTime = Conversions.ToDate(textBox.Text);
                if (dateTime.Year < 1950 | dateTime.Year > 2050)
                {
                    DialogDefault defaultDialog = new DialogDefault( g.kk.abmy(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    defaultDialog.ShowDialog(this);
                    textBox.Focus();
                    textBox.Text = this.EnteredDateText;
                }
                else
                {
                    textBox.Text = Conversions.ToDate(textBox.Text).ToString( g.kk.ydn());
                }
            }
            else
            {
                DialogDefault defaultDialog = new DialogDefault(
                     g.kk.abmz() + DateAndTime.Today.ToString( g.kk.ydn()) +
                     g.kk.abnb() + DateAndTime.Today.ToString( g.kk.abgt()) +  g.kk.abnc(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                defaultDialog.ShowDialog(this);
                textBox.Focus();
                textBox.Text = this.EnteredDateText;
            }
        }
        private void TB日付5_Enter(object sender, EventArgs e)
        {
            this.EnteredDateText = ((TextBox)sender).Text;
        }
        /// <summary>
        /// Same year range, format and restore steps as TB日付3_Leave, applied to the box that raised
        /// the event.
        /// </summary>
        private void TB日付5_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            if (Information.IsDate(textBox.Text))
            {
                DateTime dateTime = Conversions.ToDate(textBox.Text);
                if (dateTime.Year < 1950 | dateTime.Year > 2050)
                {
                    DialogDefault defaultDialog = new DialogDefault( g.kk.abmy(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    defaultDialog.ShowDialog(this);
                    textBox.Focus();
                    textBox.Text = this.EnteredDateText;
                }
                else
                {
                    textBox.Text = Conversions.ToDate(textBox.Text).ToString( g.kk.ydn());
                }
            }
            else
            {
                DialogDefault defaultDialog = new DialogDefault(
                     g.kk.abmz() + DateAndTime.Today.ToString( g.kk.ydn()) +
                     g.kk.abnb() + DateAndTime.Today.ToString( g.kk.abgt()) +  g.kk.abnc(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                defaultDialog.ShowDialog(this);
                textBox.Focus();
                textBox.Text = this.EnteredDateText;
            }
        }
        private void TB日付6_Enter(object sender, EventArgs e)
        {
            this.EnteredDateText = ((TextBox)sender).Text;
        }
        /// <summary>
        /// Same checks as TB日付3_Leave. An empty box fails IsDate and shows the invalid-date dialog.
        /// </summary>
        private void TB日付6_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            if (Information.IsDate(textBox.Text))
            {
                DateTime dateTime = Conversions.ToDate(textBox.Text);
                if (dateTime.Year < 1950 | dateTime.Year > 2050)
                {
                    DialogDefault defaultDialog = new DialogDefault( g.kk.abmy(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    defaultDialog.ShowDialog(this);
                    textBox.Focus();
                    textBox.Text = this.EnteredDateText;
                }
                else
                {
                    textBox.Text = Conversions.ToDate(textBox.Text).ToString( g.kk.ydn());
                }
            }
            else
            {
                DialogDefault defaultDialog = new DialogDefault(
                     g.kk.abmz() + DateAndTime.Today.ToString( g.kk.ydn()) +
                     g.kk.abnb() + DateAndTime.Today.ToString( g.kk.abgt()) +  g.kk.abnc(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                defaultDialog.ShowDialog(this);
                textBox.Focus();
                textBox.Text = this.EnteredDateText;
            }
        }
        private void TB日付7_Enter(object sender, EventArgs e)
        {
            this.EnteredDateText = ((TextBox)sender).Text;
        }
        /// <summary>
        /// Same checks as TB日付3_Leave. On rejection, this.EnteredDateText keeps its value after
        /// being restored into the box.
        /// </summary>
        private void TB日付7_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            if (Information.IsDate(textBox.Text))
            {
                DateTime dateTime = Conversions.ToDate(textBox.Text);
                if (dateTime.Year < 1950 | dateTime.Year > 2050)
                {
                    DialogDefault defaultDialog = new DialogDefault( g.kk.abmy(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    defaultDialog.ShowDialog(this);
                    textBox.Focus();
                    textBox.Text = this.EnteredDateText;
                }
                else
                {
                    textBox.Text = Conversions.ToDate(textBox.Text).ToString( g.kk.ydn());
                }
            }
            else
            {
                DialogDefault defaultDialog = new DialogDefault(
                     g.kk.abmz() + DateAndTime.Today.ToString( g.kk.ydn()) +
                     g.kk.abnb() + DateAndTime.Today.ToString( g.kk.abgt()) +  g.kk.abnc(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                defaultDialog.ShowDialog(this);
                textBox.Focus();
                textBox.Text = this.EnteredDateText;
            }
        }
        private void TB日付8_Enter(object sender, EventArgs e)
        {
            this.EnteredDateText = ((TextBox)sender).Text;
        }
        /// <summary>
        /// Same checks as TB日付3_Leave. An accepted date outside the 1950 to 2050 range is never
        /// written back in the g.kk.ydn() format.
        /// </summary>
        private void TB日付8_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            if (Information.IsDate(textBox.Text))
            {
                DateTime dateTime = Conversions.ToDate(textBox.Text);
                if (dateTime.Year < 1950 | dateTime.Year > 2050)
                {
                    DialogDefault defaultDialog = new DialogDefault( g.kk.abmy(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    defaultDialog.ShowDialog(this);
                    textBox.Focus();
                    textBox.Text = this.EnteredDateText;
                }
                else
                {
                    textBox.Text = Conversions.ToDate(textBox.Text).ToString( g.kk.ydn());
                }
            }
            else
            {
                DialogDefault defaultDialog = new DialogDefault(
                     g.kk.abmz() + DateAndTime.Today.ToString( g.kk.ydn()) +
                     g.kk.abnb() + DateAndTime.Today.ToString( g.kk.abgt()) +  g.kk.abnc(),  g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                defaultDialog.ShowDialog(this);
                textBox.Focus();
                textBox.Text = this.EnteredDateText;
            }
        }
        /// <summary>
        /// Saves the box's text into the shared field, overwriting any value left by another box's
        /// rejected entry.
        /// </summary>
        private void TB日付9_Enter(object sender, EventArgs e)
        {
            this.EnteredDateText = ((TextBox)sender).Text;
        }
    }
}
