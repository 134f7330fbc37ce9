/*
 * Brings tables in the DBAccess.strDBName and strMasterDBName databases up to an expected column
 * layout, one table per method, all through one caller-supplied SqlCommand. Each method first
 * switches database with a "use" statement, which stays in effect on that connection. It then
 * lists the table's columns with sp_columns into a string list and closes that reader before
 * sending any follow-up command, because the connection cannot run a second command while a reader
 * is open. Failures inside a column change are swallowed; other failures are rethrown as a plain
 * Exception carrying only the message.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using DBAccess = global::w.ac;

namespace EvviZo
{
    public partial class MDIParentStart
    {
        /// <summary>
        /// Changes the customer table's id, checksum and code columns to BIGINT NOT NULL, but only
        /// when I_CUSTID is reported with a length of 13; any other length, or no I_CUSTID at all,
        /// sends no change.
        /// </summary>
        private void CheckTableColumn(SqlCommand sqlCom)
        {
            try
            {
                String strsql;
                // The database switch has to come first: it persists on the connection, so
                // sp_columns and every later statement on sqlCom resolve table names in
                // DBAccess.strDBName.
                strsql = "use " + DBAccess.strDBName + " ";
                sqlCom.CommandText = strsql;
                sqlCom.ExecuteNonQuery();
                strsql = "sp_columns " + DBAccess.TBL_CUSTDATA;
                sqlCom.CommandText = strsql;
                // Each entry has the form "name:type:length". For example, I_CUSTID with length 13
                // becomes "I_CUSTID:<type>:13", so Split(':') later gives the name at index 0 and
                // the length at index 2.
                List<string> items = new List<string>();
                using (SqlDataReader dr = sqlCom.ExecuteReader())
                {
                    while (dr.Read())
                    {
                        items.Add(Conversions.ToString(dr["COLUMN_NAME"])
                                 + ":"
                                 + Conversions.ToString(dr["DATA_TYPE"])
                                 + ":"
                                 + Conversions.ToString(dr["LENGTH"]));
                    }
                    dr.Close();
                }
                // Walking the buffered list instead of the reader is what allows ExecuteNonQuery
                // to run while the columns are examined.
                foreach (string x in items)
                {
                    string[] param = x.Split(':');
                    // CompareString with false is a binary, case-sensitive comparison, so
                    // "i_custid" does not match. ToInteger sits outside the inner try, so length
                    // text that cannot be converted lands in the outer catch and ends the method.
                    if (Operators.CompareString(param[0], "I_CUSTID", false) == 0 && Conversions.ToInteger(param[2]) == 13)
                    {
    // All eight statements share one try, so the first one that throws skips the rest. The error
    // is then discarded and the method returns normally with the table partly changed.
    try
    {
        sqlCom.CommandText = "" + DBAccess.TBL_CUSTDATA + " change I_CUSTID BIGINT NOT NULL";
        sqlCom.ExecuteNonQuery();
        sqlCom.CommandText = "" + DBAccess.TBL_CUSTDATA + " change I_CHECKSUM BIGINT NOT NULL";
        sqlCom.ExecuteNonQuery();
        sqlCom.CommandText = "" + DBAccess.TBL_CUSTDATA + " change I_LASTCHECKSUM BIGINT NOT NULL";
        sqlCom.ExecuteNonQuery();
        sqlCom.CommandText = "" + DBAccess.TBL_CUSTDATA + " change I_TYPECODE BIGINT NOT NULL";
        sqlCom.ExecuteNonQuery();
        sqlCom.CommandText = "" + DBAccess.TBL_CUSTDATA + " change I_CUSTNO  BIGINT NOT NULL";
        sqlCom.ExecuteNonQuery();
        sqlCom.CommandText = "" + DBAccess.TBL_CUSTDATA + " change I_OWENERCODE  BIGINT NOT NULL";
        sqlCom.ExecuteNonQuery();
        sqlCom.CommandText = "" + DBAccess.TBL_CUSTDATA + " change I_PETCODE  BIGINT NOT NULL";
        sqlCom.ExecuteNonQuery();
        sqlCom.CommandText = "" + DBAccess.TBL_CUSTDATA + " change I_BREEDCODE  BIGINT NOT NULL";
        sqlCom.ExecuteNonQuery();
    }
    catch (Exception ex)
    {
        // Setting and at once clearing the VB project error leaves the exception swallowed, with
        // no error state kept.
        ProjectData.SetProjectError(ex);
        Exception exception1 = ex;
        ProjectData.ClearProjectError();
    }
}
}
}
catch (Exception ex)
{
// The rethrow keeps only the message: the original exception type and stack trace do not reach the
// caller.
ProjectData.SetProjectError(ex);
Exception exception2 = ex;
throw new Exception(exception2.Message);
}
}

/// <summary>
/// Runs the list-then-change pass on TBL_DM with two independent triggers. I_CUSTID with length 13
/// changes four numeric columns to BIGINT NOT NULL, and CUSTCOUNT with length 100 changes it to
/// nvarchar 50. Each trigger has its own try, so a failure in one does not block the other.
/// </summary>
private void CheckTableDm(SqlCommand sqlCom)
{
try
{
String strsql;
strsql = "use " + DBAccess.strDBName + " ";
sqlCom.CommandText = strsql;
sqlCom.ExecuteNonQuery();
strsql = "sp_columns " + DBAccess.TBL_DM;
sqlCom.CommandText = strsql;
List<string> items = new List<string>();
using (SqlDataReader dr = sqlCom.ExecuteReader())
{
while (dr.Read())
{
items.Add(Conversions.ToString(dr["COLUMN_NAME"])
 + ":"
 + Conversions.ToString(dr["DATA_TYPE"])
 + ":"
 + Conversions.ToString(dr["LENGTH"]));
}
dr.Close();
}
foreach (string x in items)
{
string[] param = x.Split(':');
if (Operators.CompareString(param[0], "I_CUSTID", false) == 0 && Conversions.ToInteger(param[2]) == 13)
{
try
{
sqlCom.CommandText = "" + DBAccess.TBL_DM + " change I_CUSTID BIGINT NOT NULL";
sqlCom.ExecuteNonQuery();
sqlCom.CommandText = "" + DBAccess.TBL_DM + " change I_CHECKSUM BIGINT NOT NULL";
sqlCom.ExecuteNonQuery();
sqlCom.CommandText = "" + DBAccess.TBL_DM + " change I_LASTCHECKSUM BIGINT NOT NULL";
sqlCom.ExecuteNonQuery();
sqlCom.CommandText = "" + DBAccess.TBL_DM + " change I_TYPECODE BIGINT NOT NULL";
sqlCom.ExecuteNonQuery();
}
catch (Exception ex)
{
ProjectData.SetProjectError(ex);
Exception exception1 = ex;
ProjectData.ClearProjectError();
}
}
if (Operators.CompareString(param[0], "CUSTCOUNT", false) == 0 && Conversions.ToInteger(param[2]) == 100)
{
try
{
// Conversions.ToString(50) only renders the literal, so the command text ends in "nvarchar 50".
sqlCom.CommandText = "" + DBAccess.TBL_DM + " change CUSTCOUNT nvarchar " + Conversions.ToString(50);
sqlCom.ExecuteNonQuery();
}
catch (Exception ex)
{
ProjectData.SetProjectError(ex);
Exception exception2 = ex;
ProjectData.ClearProjectError();
}
}
}
}
catch (Exception ex)
{
ProjectData.SetProjectError(ex);
Exception exception3 = ex;
throw new Exception(exception3.Message);
}
}

/// <summary>
/// Changes VISITDATE to DATETIME NOT NULL only when sp_columns reports it with length 13; other
/// lengths leave the column alone, and a failed change is ignored.
/// </summary>
private void CheckTableVisitor(SqlCommand sqlCom)
{
try
{
String strsql;
strsql = "use " + DBAccess.strDBName + " ";
sqlCom.CommandText = strsql;
sqlCom.ExecuteNonQuery();
strsql = "sp_columns " + DBAccess.TBL_VISITOR;
sqlCom.CommandText = strsql;
List<string> items = new List<string>();
using (SqlDataReader dr = sqlCom.ExecuteReader())
{
while (dr.Read())
{
items.Add(Conversions.ToString(dr["COLUMN_NAME"])
 + ":"
 + Conversions.ToString(dr["DATA_TYPE"])
 + ":"
 + Conversions.ToString(dr["LENGTH"]));
}
dr.Close();
}
foreach (string x in items)
{
string[] param = x.Split(':');
if (Operators.CompareString(param[0], "VISITDATE", false) == 0 && Conversions.ToInteger(param[2]) == 13)
{
// CommandText is set outside the try, so only the execution itself is guarded.
sqlCom.CommandText = "" + DBAccess.TBL_VISITOR + " change VISITDATE DATETIME NOT NULL";
try
{
sqlCom.ExecuteNonQuery();
}
catch (Exception ex)
{
ProjectData.SetProjectError(ex);
Exception exception1 = ex;
ProjectData.ClearProjectError();
}
}
}
}
catch (Exception ex)
{
ProjectData.SetProjectError(ex);
Exception exception2 = ex;
throw new Exception(exception2.Message);
}
}

/// <summary>
/// Follows the same single-column pattern as CheckTableVisitor, for HOSPCODE on TBL_HOSP with
/// BIGINT NOT NULL as the target.
/// </summary>
private void CheckTableHosp(SqlCommand sqlCom)
{
try
{
String strsql;
strsql = "use " + DBAccess.strDBName + " ";
sqlCom.CommandText = strsql;
sqlCom.ExecuteNonQuery();
strsql = "sp_columns " + DBAccess.TBL_HOSP;
sqlCom.CommandText = strsql;
List<string> items = new List<string>();
using (SqlDataReader dr = sqlCom.ExecuteReader())
{
while (dr.Read())
{
items.Add(Conversions.ToString(dr["COLUMN_NAME"])
 + ":"
 + Conversions.ToString(dr["DATA_TYPE"])
 + ":"
 + Conversions.ToString(dr["LENGTH"]));
}
dr.Close();
}
foreach (string x in items)
{
string[] param = x.Split(':');
if (Operators.CompareString(param[0], "HOSPCODE", false) == 0 && Conversions.ToInteger(param[2]) == 13)
{
sqlCom.CommandText = "" + DBAccess.TBL_HOSP + " change HOSPCODE BIGINT NOT NULL";
try
{
sqlCom.ExecuteNonQuery();
}
catch (Exception ex)
{
ProjectData.SetProjectError(ex);
Exception exception1 = ex;
ProjectData.ClearProjectError();
}
}
}
}
catch (Exception ex)
{
ProjectData.SetProjectError(ex);
Exception exception2 = ex;
throw new Exception(exception2.Message);
}
}

/// <summary>
/// Adds five amount columns to TBL_VISITOR when they are absent, so a second run after success
/// sends no statements. These additions have no inner try: the first failing ADD ends the method
/// through the outer catch, and the columns after it are not added.
/// </summary>
private void CheckTableVisitor2(SqlCommand sqlCom)
{
try
{
String strsql;
strsql = "use " + DBAccess.strDBName + " ";
sqlCom.CommandText = strsql;
sqlCom.ExecuteNonQuery();
List<string> items = new List<string>();
strsql = "sp_columns " + DBAccess.TBL_VISITOR;
sqlCom.CommandText = strsql;
using (SqlDataReader dr = sqlCom.ExecuteReader())
{
while (dr.Read())
{
// Only names are kept here. List.Contains below is an ordinal, case-sensitive match, so a column
// reported in different letter case counts as missing.
string columnName = Conversions.ToString(dr["COLUMN_NAME"]);
if (items.Contains(columnName) == false)
{
items.Add(columnName);
}
}
dr.Close();
}
if (items.Contains("I_SHINRYO_AMOUNT") == false)
{
// WITH VALUES fills existing rows with the default 0 instead of NULL, so every current row gets 0
// in the new column.
sqlCom.CommandText = "" + DBAccess.TBL_VISITOR + " add I_SHINRYO_AMOUNT bigint default 0 with values";
sqlCom.ExecuteNonQuery();
}
if (items.Contains("I_TRIMMING_AMOUNT") == false)
{
sqlCom.CommandText = "" + DBAccess.TBL_VISITOR + " add I_TRIMMING_AMOUNT bigint default 0 with values";
sqlCom.ExecuteNonQuery();
}
if (items.Contains("I_ずおかー_AMOUNT") == false)
{
sqlCom.CommandText = "" + DBAccess.TBL_VISITOR + " add I_ずおかー_AMOUNT bigint default 0 with values";
sqlCom.ExecuteNonQuery();
}
if (items.Contains("I_フェノグリーン_AMOUNT") == false)
{
sqlCom.CommandText = "" + DBAccess.TBL_VISITOR + " add I_フェノグリーン_AMOUNT bigint default 0 with values";
sqlCom.ExecuteNonQuery();
}
if (items.Contains("I_AMOUNT_5_AMOUNT") == false)
{
sqlCom.CommandText = "" + DBAccess.TBL_VISITOR + " add I_AMOUNT_5_AMOUNT bigint default 0 with values";
sqlCom.ExecuteNonQuery();
}
}
catch (Exception ex)
{
ProjectData.SetProjectError(ex);
Exception exception1 = ex;
throw new Exception(exception1.Message);
}
}

/// <summary>
/// Applies only when TBL_SPEC_DETAIL reports I_CUSTID with type text "int". It then copies one spec
/// code into that column and changes I_CUSTID and I_CHECKSUM to BIGINT NOT NULL; any error in that
/// block is discarded.
/// </summary>
private void CheckTableSpecDetail(SqlCommand sqlCom)
{
try
{
String strsql;
strsql = "use " + DBAccess.strDBName + " ";
sqlCom.CommandText = strsql;
sqlCom.ExecuteNonQuery();
strsql = "sp_columns " + DBAccess.TBL_SPEC_DETAIL;
sqlCom.CommandText = strsql;
List<string> items = new List<string>();
using (SqlDataReader dr = sqlCom.ExecuteReader())
{
while (dr.Read())
{
items.Add(Conversions.ToString(dr["COLUMN_NAME"])
 + ":"
 + Conversions.ToString(dr["DATA_TYPE"])
 + ":"
 + Conversions.ToString(dr["LENGTH"]));
}
dr.Close();
}
foreach (string x in items)
{
string[] param = x.Split(':');
if (Operators.CompareString(param[0], "I_CUSTID", false) == 0 && Operators.CompareString(param[1], "int", false) == 0)
{
try
{
String SpecCode = "";
// The @I_CUSTID parameter must already be on sqlCom.Parameters, because nothing in this method
// adds it. Without it the query fails, and the inner catch skips both the update and the alters.
sqlCom.CommandText = "SELECT I_SPECCODE FROM " + DBAccess.TBL_CUSTDATA + " WHERE I_CUSTID = @I_CUSTID";
using (SqlDataReader dr2 = sqlCom.ExecuteReader())
{
// The loop overwrites SpecCode on every row, so the value kept is the last row's. With no rows, or
// a DBNull last row, it stays empty and the update is skipped.
while (dr2.Read())
{
    if (Information.IsDBNull(dr2["I_SPECCODE"]) == false)
    {
        SpecCode = Conversions.ToString(dr2["I_SPECCODE"]);
    }
    else
    {
        SpecCode = "";
    }
}
dr2.Close();
}
if (Operators.CompareString(SpecCode, "", false) != 0)
    {
    // The update below has no WHERE clause, so every row of TBL_SPEC_DETAIL receives the same
    // value.
    sqlCom.Parameters.AddWithValue("@SpecCode", SpecCode);
    try
    {
        sqlCom.CommandText = "update " + DBAccess.TBL_SPEC_DETAIL + " set I_CUSTID = @SpecCode" + " ";
        sqlCom.ExecuteNonQuery();
    }
    finally
    {
        // Removing the parameter in finally keeps the shared command free of @SpecCode even when
        // the update throws, so a later AddWithValue with the same name does not collide.
        sqlCom.Parameters.RemoveAt("@SpecCode");
    }
    }
    // The alters run whether or not the update ran, including when SpecCode is empty.
    sqlCom.CommandText = "alter table " + DBAccess.TBL_SPEC_DETAIL + " alter column I_CUSTID BIGINT NOT NULL";
    sqlCom.ExecuteNonQuery();
    sqlCom.CommandText = "alter table " + DBAccess.TBL_SPEC_DETAIL + " alter column I_CHECKSUM  BIGINT NOT NULL";
    sqlCom.ExecuteNonQuery();
}
catch (Exception ex)
{
    ProjectData.SetProjectError(ex);
    Exception exception1 = ex;
    ProjectData.ClearProjectError();
}
}
}
}
catch (Exception ex)
{
ProjectData.SetProjectError(ex);
Exception exception2 = ex;
throw new Exception(exception2.Message);
}
}

/// <summary>
/// Alters COURSE to nvarchar 50 NOT NULL when its reported length is below 50. A length of 50 or
/// more, for example 100, leaves it unchanged, and a failed alter is ignored.
/// </summary>
private void CheckTableDm2(SqlCommand sqlCom)
{
try
{
String strsql;
strsql = "use " + DBAccess.strDBName + " ";
sqlCom.CommandText = strsql;
sqlCom.ExecuteNonQuery();
strsql = "sp_columns " + DBAccess.TBL_DM;
sqlCom.CommandText = strsql;
List<string> items = new List<string>();
using (SqlDataReader dr = sqlCom.ExecuteReader())
{
while (dr.Read())
{
items.Add(Conversions.ToString(dr["COLUMN_NAME"])
    + ":"
    + Conversions.ToString(dr["DATA_TYPE"])
    + ":"
    + Conversions.ToString(dr["LENGTH"]));
}
dr.Close();
}
foreach (string x in items)
{
string[] param = x.Split(':');
if (Operators.CompareString(param[0], "COURSE", false) == 0 && Conversions.ToInteger(param[2]) < 50)
{
    try
    {
        sqlCom.CommandText = "alter table " + DBAccess.TBL_DM + " alter column course nvarchar                                50 NOT NULL";
        sqlCom.ExecuteNonQuery();
    }
    catch (Exception ex)
    {
        ProjectData.SetProjectError(ex);
        Exception exception1 = ex;
        ProjectData.ClearProjectError();
    }
}
}
}
catch (Exception ex)
{
ProjectData.SetProjectError(ex);
Exception exception2 = ex;
throw new Exception(exception2.Message);
}
}

/// <summary>
/// Works in the master database. It asks sysobjects how many user tables carry the
/// MST_RESERVE_LABEL name, and only when that count is 0 does it truncate that table and copy ten
/// reserve columns from TBL_RESERVE into it.
/// </summary>
private void CheckTableVersion7(SqlCommand sqlCom)
{
try
{
String strsql;
strsql = "use " + DBAccess.strMasterDBName + " ";
sqlCom.CommandText = strsql;
sqlCom.ExecuteNonQuery();
sqlCom.CommandText = "select count(*) from sysobjects where id = object_id(N'[dbo].[" + DBAccess.MST_RESERVE_LABEL + "]')                 and OBJECTPROPERTY(id, N'IsUserTable') = 1";
// ConditionalCompareObjectEqual compares the boxed scalar with 0 using VB conversion rules, so the
// integer that count(*) returns is compared by value.
if (Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(sqlCom.ExecuteScalar(), 0, false)))
{
sqlCom.CommandText = "truncate table [dbo].[" + DBAccess.MST_RESERVE_LABEL + "]";
sqlCom.ExecuteNonQuery();
// The INSERT and SELECT column lists are in the same order because INSERT ... SELECT maps columns
// by position, not by name.
StringBuilder sb = new StringBuilder();
sb.Append("INSERT INTO [" + DBAccess.MST_RESERVE_LABEL);
sb.Append("](    [I_RESERVEID]");
sb.Append("     ,[I_CUSTID]");
sb.Append("     ,[I_SYSTEM]");
sb.Append("     ,[I_RESERVETYPE]");
sb.Append("     ,[I_VISITTYPE]");
sb.Append("     ,[T_DATE]");
sb.Append("     ,[T_COMMENT]");
sb.Append("     ,[I_CENCELDIV]");
sb.Append("     ,[I_CARRYID]");
sb.Append("     ,[I_CARRYSTATUS])");
sb.Append(" SELECT [I_RESERVEID]");
sb.Append("      ,[I_CUSTID]");
sb.Append("      ,[I_SYSTEM]");
sb.Append("      ,[I_RESERVETYPE]");
sb.Append("      ,[I_VISITTYPE]");
sb.Append("      ,[T_DATE]");
sb.Append("      ,[T_COMMENT]");
sb.Append("      ,[I_CENCELDIV]");
sb.Append("      ,[I_CARRYID]");
sb.Append("      ,[I_CARRYSTATUS]");
sb.Append("  FROM " + DBAccess.TBL_RESERVE);
sqlCom.CommandText = sb.ToString();
sqlCom.ExecuteNonQuery();
}
}
catch (Exception ex)
{
ProjectData.SetProjectError(ex);
Exception exception1 = ex;
throw new Exception(exception1.Message);
}
}

/// <summary>
/// Adds up to six missing columns to TBL_CUSTDATA, and WITH VALUES fills each one for existing
/// rows. Four are bigint with default 0, I_CONTACT defaults to 1, and M_COMMENT defaults to an
/// empty string. Columns already present get no statement, and the first failing ADD stops the
/// remaining ones.
/// </summary>
private void CheckTableCustdata7(SqlCommand sqlCom)
{
try
{
String strsql;
strsql = "use " + DBAccess.strDBName + " ";
sqlCom.CommandText = strsql;
sqlCom.ExecuteNonQuery();
List<string> items = new List<string>();
strsql = "sp_columns " + DBAccess.TBL_CUSTDATA;
sqlCom.CommandText = strsql;
using (SqlDataReader dr = sqlCom.ExecuteReader())
{
while (dr.Read())
{
string columnName = Conversions.ToString(dr["COLUMN_NAME"]);
if (items.Contains(columnName) == false)
{
items.Add(columnName);
}
}
dr.Close();
}
if (items.Contains("I_KINDCODE") == false)
{
sqlCom.CommandText = "" + DBAccess.TBL_CUSTDATA + " add I_KINDCODE bigint default 0 with values";
sqlCom.ExecuteNonQuery();
}
if (items.Contains("I_CONTACT") == false)
{
sqlCom.CommandText = "" + DBAccess.TBL_CUSTDATA + " add I_CONTACT bigint default 1 with values";
sqlCom.ExecuteNonQuery();
}
if (items.Contains("M_COMMENT") == false)
{
sqlCom.CommandText = "" + DBAccess.TBL_CUSTDATA + " add M_COMMENT nvarchar(400) default N'' with values";
sqlCom.ExecuteNonQuery();
}
if (items.Contains("I_TRIMMING_STAFF") == false)
{
sqlCom.CommandText = "" + DBAccess.TBL_CUSTDATA + " add I_TRIMMING_STAFF bigint default 0 with values";
sqlCom.ExecuteNonQuery();
}
if (items.Contains("I_ORDER_HOT") == false)
{
sqlCom.CommandText = "" + DBAccess.TBL_CUSTDATA + " add I_ORDER_HOT bigint default 0 with values";
sqlCom.ExecuteNonQuery();
}
if (items.Contains("I_ORDER_TRIMMING") == false)
{
sqlCom.CommandText = "" + DBAccess.TBL_CUSTDATA + " add I_ORDER_TRIMMING bigint default 0 with values";
sqlCom.ExecuteNonQuery();
}
}
catch (Exception ex)
{
ProjectData.SetProjectError(ex);
Exception exception1 = ex;
throw new Exception(exception1.Message);
}
}

/// <summary>
/// Static because it touches no form state. When I_DM is absent, it adds it to TBL_SPEC as int with
/// every existing row set to 1. The reader is closed only by disposal at the end of the using
/// block, which still happens before the ALTER runs.
/// </summary>
private static void CheckTableSpec(SqlCommand sqlCom)
{
try
{
String strsql;
strsql = "use " + DBAccess.strDBName + " ";
sqlCom.CommandText = strsql;
sqlCom.ExecuteNonQuery();
List<string> items = new List<string>();
strsql = "sp_columns " + DBAccess.TBL_SPEC;
sqlCom.CommandText = strsql;
using (SqlDataReader dr = sqlCom.ExecuteReader())
{
while (dr.Read())
{
string columnName = Conversions.ToString(dr["COLUMN_NAME"]);
if (items.Contains(columnName) == false)
{
items.Add(columnName);
}
}
}
if (items.Contains("I_DM") == false)
{
sqlCom.CommandText = "" + DBAccess.TBL_SPEC + " add I_DM int default 1 with values";
sqlCom.ExecuteNonQuery();
}
}
catch (Exception ex)
{
ProjectData.SetProjectError(ex);
Exception exception1 = ex;
throw new Exception(exception1.Message);
}
}
/// <summary>
/// Applies the same pattern to MST_GENERAL in the master database. Q_MEDICINE is added with default
/// 'mg' and Q_SAVING_HOTEL with an empty default, each only when missing.
/// </summary>
private static void CheckTableGeneral(SqlCommand sqlCom)
{
try
{
String strsql;
strsql = "use " + DBAccess.strMasterDBName + " ";
sqlCom.CommandText = strsql;
sqlCom.ExecuteNonQuery();
List<string> items = new List<string>();
strsql = "sp_columns " + DBAccess.MST_GENERAL;
sqlCom.CommandText = strsql;
using (SqlDataReader dr = sqlCom.ExecuteReader())
{
while (dr.Read())
{
string columnName = Conversions.ToString(dr["COLUMN_NAME"]);
if (items.Contains(columnName) == false)
{
items.Add(columnName);
}
}
}
if (items.Contains("Q_MEDICINE") == false)
{
sqlCom.CommandText = "" + DBAccess.MST_GENERAL + " add Q_MEDICINE nvarchar(50) default 'mg' with values";
sqlCom.ExecuteNonQuery();
}
if (items.Contains("Q_SAVING_HOTEL") == false)
{
sqlCom.CommandText = "" + DBAccess.MST_GENERAL + " add Q_SAVING_HOTEL nvarchar(50) default '' with values";
sqlCom.ExecuteNonQuery();
}
}
catch (Exception ex)
{
ProjectData.SetProjectError(ex);
Exception exception1 = ex;
throw new Exception(exception1.Message);
}
}
}
}
