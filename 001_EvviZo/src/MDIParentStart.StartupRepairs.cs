/*
 * Builds and writes an information text file at startup and, on a server, runs a fixed series of
 * database maintenance steps. WriteInformationFile fills a StringBuilder with fields in a fixed
 * order, puts the separator g.kk.zae() between them, and writes it all in one call.
 * InitializeServerDatabase is the entry point for the database work: it may call
 * ReloadNdMasterData, then runs RepairSalesRows, RepairPetRecords and the other server steps, and
 * always ends with RegisterPcNickname and InitPetSysMonitor. The two repair methods first check a
 * marker, repair rows only when the marker is not satisfied, and then write the marker. Database
 * errors are cleared with ProjectData.ClearProjectError and are not rethrown.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Peaks.Common64;
using System.Data;
using System.Data.SqlClient;

namespace EvviZo
{
    public partial class MDIParentStart : Form
    {
        /// <summary>
        /// The fields go in this order: role text, product-kind text, executable directory, user
        /// ID, version with _statusText, and the encrypted string. The separator follows each field
        /// except the last, so anything that reads the file must expect six fields in this order.
        /// </summary>
        private void WriteInformationFile()
        {
            // Path.GetFullPath turns a relative value into an absolute path against the process's
            // current directory, so the file's location can depend on where the program was
            // started.
            string path = Path.GetFullPath((string)g.kk.achp());

            StringBuilder builder = new StringBuilder();
            // The first field depends on the role: g.kk.yex() when IsServer is true, g.kk.zch()
            // otherwise.
            builder.Append(
                (string)(!IsServer ? g.kk.zch() : g.kk.yex()));
            builder.Append(
                (string)g.kk.zae());
            // Each of the six listed product kinds adds its own text. Any other _productKind adds
            // nothing, which leaves an empty field between two separators and keeps the later
            // fields in place.
            switch (_productKind)
            {
                case w.ac.ProductType.Light:
                    {
                        builder.Append(
                            (string)g.kk.ylh());
                        break;
                    }

                case w.ac.ProductType.Standard:
                    {
                        builder.Append(
                            (string)g.kk.zaf());
                        break;
                    }

                case w.ac.ProductType.Network:
                    {
                        builder.Append(
                            (string)g.kk.zag());
                        break;
                    }

                case w.ac.ProductType.Professional:
                    {
                        builder.Append(
                            (string)g.kk.yzq());
                        break;
                    }

                case w.ac.ProductType.Enterprise:
                    {
                        builder.Append(
                            (string)g.kk.zpy());
                        break;
                    }

                case w.ac.ProductType.Trial:
                    {
                        builder.Append(
                            (string)g.kk.abml());
                        break;
                    }
            }

            builder.Append(
                (string)g.kk.zae());
            // This field is the directory that holds the executing assembly, with g.kk.xpx() added
            // directly to it.
            builder.Append(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location) + (string)g.kk.xpx());
            builder.Append(
                (string)g.kk.zae());

            // ユーザーID
            string userId = "";
            // A non-empty value from w.EtcFunction.GetRegValue wins. The file under
            // w.ac.PATH_RESOURCE_DIR is read only when that call returns its empty default.
            var UserId = w.EtcFunction.GetRegValue((string)g.kk.abou(), (string)g.kk.abov(), "");
            if (UserId != "")
            {
                userId = UserId;
            }
            else
            {
                var filePath = w.ac.PATH_RESOURCE_DIR + (string)g.kk.achq();
                if (File.Exists(filePath))
                {
                    // The fallback file is read with the same encoding used for the output and
                    // split on the same separator. The user ID is the fourth piece, index 3. For
                    // example, pieces p, q, r, s give s. With fewer than four pieces, or when the
                    // file is missing, the ID stays empty, but its field and separator are still
                    // written.
                    var comma = Strings.Split(File.ReadAllText(filePath, Encoding.GetEncoding((string)g.kk.zzp())),
                        (string)g.kk.zae(), -1, CompareMethod.Binary);
                    if (comma.Length >= 4)
                    {
                        userId = comma[3];
                    }
                    else
                    {
                        userId = "";
                    }
                }
                else
                {
                    userId = "";
                }
            }

            builder.Append(userId);
            builder.Append(
                (string)g.kk.zae());

            // バージョン
            var version = GetType().Assembly.GetName().Version;
            // The format string g.kk.achr() gets the four version parts in the order Major, Minor,
            // Build, Revision. _statusText is added straight after the formatted version, with no
            // separator between them.
            builder.Append(
                string.Format(
                    (string)g.kk.achr(), version.Major, version.Minor, version.Build, version.Revision) + _statusText);
            builder.Append(
                (string)g.kk.zae());

            // The last field is w.ac.c + g.kk.ypl() + w.ac.g, passed through Crypto.EncryptString
            // together with w.ac.F. No separator follows it.
            string source = w.ac.c + (string)g.kk.ypl() + w.ac.g;
            var myStr = Crypto.EncryptString(source, w.ac.F);
            builder.Append(myStr);

            // バージョン情報書き込み
            var objUTF8 = Encoding.GetEncoding((string)g.kk.zzp());
            // A write failure is shown to the user in a message box and then cleared. The method
            // returns normally, so startup goes on without the file.
            try
            {
                File.WriteAllText(path, builder.ToString(), objUTF8);
            }
            catch (Exception ex)
            {

                MessageBox.Show(ex.Message);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// サーバー用DBの初期化
        /// </summary>
        /// <remarks></remarks>
        private void InitializeServerDatabase()
        {
            // On a machine that is not a server, none of the database steps run. Only the two
            // calls at the end of this method run.
            if (IsServer == true)
            {
                // Trial editions never reset the ND master data, even when w.ClinicSettings.d() is true.
                if (w.ClinicSettings.d() == true && _productKind != w.ac.ProductType.Trial)
                {
                    ReloadNdMasterData();
                }

                // These steps run in a fixed sequence on every server start, so each one has to be
                // safe to run again; RepairSalesRows and RepairPetRecords check a marker first and return early once their
                // repair is recorded.
                RepairSalesRows();
                RepairPetRecords();
                ExecuteSettingSql();
                UpdateBloodExamInfoIDS();
                UpdateInsPlanIDS();
                UpdateCustIDS();
                UpdateBloodFormat();
                UpdateInsIDS();
                ApplySetuyakuUpdate();
                ClearYoubiValue();
                ImportToDatabase();
                CopyLogoFile();
                SyncSpecData();
                SyncPetSpecData();
                FixServerDbAccess();
                FixServerDbAccess2();
                RunInsurancePlanTypeCorrection();
                StoreServerMachineId();
                EmptyUpdate();
            }

            // These two calls run for both server and non-server starts, after any server steps
            // have finished.
            RegisterPcNickname();
            InitPetSysMonitor();
        }

        /// <summary>
        /// Does nothing unless w.ClinicSettings.xip() returns true.
        /// </summary>
        private void ReloadNdMasterData()
        {
            // NDマスターデータをデータベースから再セット
            if (w.ClinicSettings.xip())
            {
                // The direct ND update runs only when w.ClinicSettings.X() returns an empty string; otherwise
                // the data is just reloaded below.
                var strNdCode = w.ClinicSettings.X();
                if (strNdCode == "")
                {
                    // This update uses w.ac.ConnectionString2, while the repair methods below use
                    // w.ac.ConnectionString1.
                    using (var cn = new SqlConnection(w.ac.ConnectionString2))
                    {
                        cn.Open();
                        SqlCommand cm = cn.CreateCommand();

                        // ND情報入力
                        cm.CommandText = (string)g.kk.yyj() + w.ac.MST_ND + (string)g.kk.acho();
                        try
                        {
                            // A failed update is cleared and ignored. The finally block closes the
                            // connection, and the using block disposes it as well.
                            cm.ExecuteNonQuery();
                        }
                        catch (Exception ex)
                        {
                            ProjectData.ClearProjectError();
                        }
                        finally
                        {
                            cn.Close();
                        }

                    }
                }

                // This reload runs whenever w.ClinicSettings.xip() is true, whether or not the update above
                // ran or succeeded.
                w.ClinicSettings.LoadNdFromDB();
            }
        }

        /// <summary>
        /// The first phase sets two flags. result1 is true when w.ac.M appears among the names read
        /// by query g.kk.acdz() from column g.kk.acea(). result2 is true when a scalar check
        /// involving w.ac.M and w.ac.w9 converts to true. The repair runs unless both flags are
        /// true.
        /// </summary>
        private void RepairSalesRows()
        {
            string stockbp = w.ac.M;

            bool result1 = false;
            bool result2 = false;

            using (var cn = new SqlConnection(w.ac.ConnectionString1))
            {
                var cm = cn.CreateCommand();
                cn.Open();

                try
                {
                    // This statement runs on the same connection before the name lookup. If it or
                    // the lookup throws, the outer catch leaves both flags false, so the repair
                    // and the marker write are both attempted.
                    cm.CommandText = (string)g.kk.abqo() + w.ac.d + (string)g.kk.yqa();
                    cm.ExecuteNonQuery();

                    // Duplicate names are skipped because only whether stockbp is present matters,
                    // and the loop below stops at the first match.
                    var sheets = new List<string>();
                    cm.CommandText = (string)g.kk.acdz();
                    using (SqlDataReader reader = cm.ExecuteReader())
                    {
                        string tableName;
                        while (reader.Read())
                        {
                            tableName = Conversions.ToString(reader[(string)g.kk.acea()]);

                            if (! sheets.Contains(tableName))
                            {
                                sheets.Add(tableName);
                            }
                        }

                        reader.Close();
                    }

                    foreach (var s in sheets)
                    {
                        if (s == stockbp)
                        {
                            result1 = true;
                            break;
                        }
                    }

                    // result2 is checked only when the name was found. If the scalar query throws,
                    // or its value cannot be turned into a Boolean, the inner catch leaves result2
                    // false.
                    if (result1)
                    {
                        try
                        {
                            cm.CommandText = (string)g.kk.aakb() + stockbp + (string)g.kk.yos() + w.ac.w9 + (string)g.kk.yqa();
                            result2 = Conversions.ToBoolean(cm.ExecuteScalar());
                        }
                        catch (Exception ex1)
                        {
                            ProjectData.ClearProjectError();
                        }
                    }
                }
                catch (Exception ex2)
                {
                    ProjectData.ClearProjectError();
                }
            }

            // OKの場合は何もしない
            if (result1 && result2)
            {
                return;
            }
            else
            {
                // The repair reads rows from w.ac.TBL_SALES with a query built from four
                // fragments. It collects the g.kk.zhz() value of each row whose g.kk.achl() column
                // is empty.
                var t = new DataTable();

                var strSQL = new StringBuilder();
                strSQL.Append((string)g.kk.ypv() + w.ac.TBL_SALES);
                strSQL.Append(
                    (string)g.kk.achi());
                strSQL.Append(
                    (string)g.kk.achj());
                strSQL.Append(
                    (string)g.kk.achk());
                strSQL.Append(
                    (string)g.kk.yqa());
                using (var da = new SqlDataAdapter(strSQL.ToString(), w.ac.ConnectionString1))
                {
                    da.Fill(t);
                }

                var listId = new List<int>();
                foreach (DataRow row in t.Rows)
                {
                    string strCode;

                    // DBNull is turned into an empty string, so a null code and an empty code both
                    // select the row.
                    if (! Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)g.kk.achl()])))
                    {
                        strCode = Conversions.ToString(row[(string)g.kk.achl()]);
                    }
                    else
                    {
                        strCode = "";
                    }

                    string strSetcode;
                    if (! Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)g.kk.achm()])))
                    {
                        strSetcode = Conversions.ToString(row[(string)g.kk.achm()]);
                    }
                    else
                    {
                        strSetcode = "";
                    }

                    // CODEが抜けていたら
                    if (strCode == "")
                    {
                        // The ID column is converted with Conversions.ToInteger. This call is not
                        // inside a try block, so a value that cannot be converted throws out of
                        // the method.
                        listId.Add(Conversions.ToInteger(row[(string)g.kk.zhz()]));
                    }

                }

                // When no rows match, no update is sent, but the marker below is still written.
                if (listId.Count > 0)
                {
                    strSQL.Clear();
                    strSQL.Append((string)g.kk.yyj()
                                  + w.ac.TBL_SALES
                                  + (string)g.kk.achn());
                    strSQL.Append(
                        (string)g.kk.acgg());
                    // The IDs are joined with the separator between them and wrapped in
                    // g.kk.acgg() and g.kk.ytg(). For example, IDs 5, 9 and 12 become 5,
                    // separator, 9, separator, 12, so all the matching rows change in one
                    // statement.
                    for (int i = 0, loopTo = listId.Count - 1; i <= loopTo; i++)
                    {
                        if (i == 0)
                        {
                            strSQL.Append(listId[i]);
                        }
                        else
                        {
                            strSQL.Append((string)g.kk.zae() + Conversions.ToString(listId[i]));
                        }
                    }

                    strSQL.Append((string)g.kk.ytg());

                    using (var cn = new SqlConnection(w.ac.ConnectionString1))
                    {
                        var cm = cn.CreateCommand();

                        cn.Open();

                        try
                        {
                            cm.CommandText = strSQL.ToString();
                            cm.ExecuteNonQuery();
                        }
                        catch (Exception ex)
                        {
                            // Returning here skips the marker write, so the same rows are picked
                            // up and tried again on the next start.
                            ProjectData.ClearProjectError();
                            return;
                        }
                        finally
                        {
                            cn.Close();
                        }
                    }
                }

                // Exactly one marker statement runs. If the name was missing, a statement built
                // from g.kk.abqg(), w.ac.w9 and stockbp records it. If the name was present but
                // result2 was false, a g.kk.yyj() statement is used instead. A failure is ignored,
                // and the repair then runs again on the next start.
                if (!result1)
                {
                    using (var cn = new SqlConnection(w.ac.ConnectionString1))
                    {
                        try
                        {
                            var cm = cn.CreateCommand();
                            cn.Open();
                            cm.CommandText = (string)g.kk.abqg() + w.ac.w9 + (string)g.kk.abqh() + stockbp + (string)g.kk.acbe();
                            cm.ExecuteNonQuery();
                        }
                        catch (Exception ex)
                        {
                            ProjectData.ClearProjectError();
                        }
                        finally
                        {
                            cn.Close();
                        }
                    }
                }

                else if (!result2)
                {
                    using (var cn = new SqlConnection(w.ac.ConnectionString1))
                    {
                        try
                        {
                            var cm = cn.CreateCommand();
                            cn.Open();
                            cm.CommandText = (string)g.kk.yyj() + w.ac.w9 + (string)g.kk.absj() + stockbp + (string)g.kk.acbf();
                            cm.ExecuteNonQuery();
                        }
                        catch (Exception ex)
                        {
                            ProjectData.ClearProjectError();
                        }
                        finally
                        {
                            cn.Close();
                        }
                    }
                }
            }
        }

        /// <summary>
        /// One-time repair of patient records with the same marker scheme as RepairSalesRows, keyed by w.ac.E.
        /// It has two passes, and each pass runs in its own transaction.
        /// </summary>
        private void RepairPetRecords()
        {
            // The marker check is the same as in RepairSalesRows, but it uses w.ac.E as the name
            // to look for.
            string stockbp = w.ac.E;

            bool result1 = false;
            bool result2 = false;

            using (var cn = new SqlConnection(w.ac.ConnectionString1))
            {
                var cm = cn.CreateCommand();
                cn.Open();

                try
                {
                    cm.CommandText = (string)g.kk.abqo() + w.ac.d + (string)g.kk.yqa();
                    cm.ExecuteNonQuery();

                    var sheets = new List<string>();
                    cm.CommandText = (string)g.kk.acdz();
                    using (SqlDataReader reader = cm.ExecuteReader())
                    {
                        string tableName;
                        while (reader.Read())
                        {
                            tableName = Conversions.ToString(reader[(string)g.kk.acea()]);

                            if (! sheets.Contains(tableName))
                            {
                                sheets.Add(tableName);
                            }
                        }

                        reader.Close();
                    }

                    foreach (var s in sheets)
                    {
                        if (s == stockbp)
                        {
                            result1 = true;
                            break;
                        }
                    }

                    if (result1)
                    {
                        try
                        {
                            cm.CommandText = (string)g.kk.aakb() + stockbp + (string)g.kk.yos() + w.ac.w9 + (string)g.kk.yqa();
                            result2 = Conversions.ToBoolean(cm.ExecuteScalar());
                        }
                        catch (Exception ex1)
                        {
                            ProjectData.ClearProjectError();
                        }
                    }
                }
                catch (Exception ex2)
                {
                    ProjectData.ClearProjectError();
                }
            }

            // OKの場合は何もしない
            if (result1 && result2)
            {
                return;
            }
            else
            {
                var t = new DataTable();

                // The first pass collects the g.kk.yha() IDs returned by this query on
                // w.ac.TBL_PETDATA.
                string strSQL = (string)g.kk.acgv() + w.ac.TBL_PETDATA + (string)g.kk.acgw();
                using (var da = new SqlDataAdapter(strSQL, w.ac.ConnectionString1))
                {
                    da.Fill(t);
                }

                var listId = new List<int>();
                foreach (DataRow row in t.Rows)
                {
                    listId.Add(Conversions.ToInteger(row[(string)g.kk.yha()]));
                }

                using (var cn = new SqlConnection(w.ac.ConnectionString1))
                {
                    var cm = cn.CreateCommand();

                    cn.Open();
                    // The transaction is assigned to the shared command once. Every statement in
                    // the loop uses that command, so all the updates in this pass commit or roll
                    // back together.
                    cm.Transaction = cn.BeginTransaction();

                    try
                    {
                        int id;
                        var loopTo = listId.Count - 1;
                        for (int i = 0; i <= loopTo; i++)
                        {
                            id = listId[i];

                            // For each ID, one scalar value is read from w.ac.TBL_KYOKEN.
                            // ExecuteScalar returns null when there are no rows, and DBNull or
                            // text that is not numeric fails the IsNumeric check. In those cases
                            // the row is left unchanged and the loop continues.
                            cm.CommandText = (string)g.kk.acgx() + w.ac.TBL_KYOKEN + (string)g.kk.ypz() + Conversions.ToString(id) + (string)g.kk.acgy();
                            object oKyokenId = cm.ExecuteScalar();

                            if (oKyokenId != null && Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(oKyokenId)))
                            {
                                var intKyokenId = Conversions.ToInteger(oKyokenId);
                                cm.CommandText = (string)g.kk.yyj() + w.ac.TBL_PETDATA + (string)g.kk.acgz() + Conversions.ToString(intKyokenId) + (string)g.kk.ypz() + Conversions.ToString(id) + (string)g.kk.yqa();
                                cm.ExecuteNonQuery();
                            }
                        }

                        cm.Transaction.Commit();
                    }
                    catch (Exception ex)
                    {
                        // The rollback is swallowed and the method returns before the marker write,
                        // so a failed first pass is tried again on the next start.
                        cm.Transaction.Rollback();
                        ProjectData.ClearProjectError();
                        return;
                    }
                    finally
                    {
                        cn.Close();
                    }
                }

                // A fresh table and an emptied ID list make sure the second pass works only on the
                // rows returned by its own query.
                t.Clear();
                t = new DataTable();

                listId.Clear();
                strSQL = (string)g.kk.acha() + w.ac.TBL_PETDATA + (string)g.kk.achb();
                using (var da = new SqlDataAdapter(strSQL, w.ac.ConnectionString1))
                {
                    da.Fill(t);
                }

                foreach (DataRow row in t.Rows)
                {
                    listId.Add(Conversions.ToInteger(row[(string)g.kk.yha()]));
                }

                using (var cn = new SqlConnection(w.ac.ConnectionString1))
                {
                    var cm = cn.CreateCommand();

                    cn.Open();
                    cm.Transaction = cn.BeginTransaction();

                    try
                    {
                        int id;
                        var loopTo1 = listId.Count - 1;
                        for (int i = 0; i <= loopTo1; i++)
                        {
                            id = listId[i];

                            string strHospitalCode = "";
                            // This counts matching rows across w.ac.TBL_CONSULT_HISTORY and
                            // w.ac.TBL_FILA_EXAM for the ID. When the count is greater than zero,
                            // the code comes from a second query. Otherwise g.kk.absg() is used.
                            // Either way, each ID gets a value written back.
                            cm.CommandText = (string)g.kk.yxz() + w.ac.TBL_CONSULT_HISTORY + (string)g.kk.achc() + w.ac.TBL_FILA_EXAM + (string)g.kk.achd() + Conversions.ToString(id) + (string)g.kk.ache();
                            // A count that cannot be converted to an integer throws into the catch
                            // block below, which rolls back the whole second pass.
                            if (Conversions.ToInteger(cm.ExecuteScalar()) > 0)
                            {
                                cm.CommandText = (string)g.kk.achf() + w.ac.TBL_CONSULT_HISTORY + (string)g.kk.achc() + w.ac.TBL_FILA_EXAM + (string)g.kk.achd() + Conversions.ToString(id) + (string)g.kk.achg();
                                strHospitalCode = Conversions.ToString(cm.ExecuteScalar());
                            }
                            else
                            {
                                strHospitalCode = (string)g.kk.absg();
                            }

                            // The hospital code is placed directly into the statement text,
                            // between g.kk.achh() and g.kk.ypz().
                            cm.CommandText = (string)g.kk.yyj() + w.ac.TBL_PETDATA + (string)g.kk.achh() + strHospitalCode + (string)g.kk.ypz() + Conversions.ToString(id) + (string)g.kk.yqa();
                            cm.ExecuteNonQuery();
                        }

                        cm.Transaction.Commit();
                    }
                    catch (Exception ex)
                    {
                        // A failure here rolls back every hospital code written in this pass.
                        // Returning skips the marker write, so the repair is attempted again on
                        // the next start.
                        cm.Transaction.Rollback();
                        ProjectData.ClearProjectError();
                        return;
                    }
                    finally
                    {
                        cn.Close();
                    }
                }

                // The marker is written after both passes, so it is recorded only when neither
                // pass fails.
                if (!result1)
                {
                    // The marker statements are the same as in RepairSalesRows: the g.kk.abqg()
                    // statement when the name was missing, or the g.kk.yyj() statement when the
                    // scalar check was false. A failure here is ignored, so both passes run again
                    // on the next start.
                    using (var cn = new SqlConnection(w.ac.ConnectionString1))
                    {
                        try
                        {
                            var cm = cn.CreateCommand();
                            cn.Open();
                            cm.CommandText = (string)g.kk.abqg() + w.ac.w9 + (string)g.kk.abqh() + stockbp + (string)g.kk.acbe();
                            cm.ExecuteNonQuery();
                        }
                        catch (Exception)
                        {
                            ProjectData.ClearProjectError();
                        }
                        finally
                        {
                            cn.Close();
                        }
                    }
                }

                else if (!result2)
                {
                    using (var cn = new SqlConnection(w.ac.ConnectionString1))
                    {
                        try
                        {
                            var cm = cn.CreateCommand();
                            cn.Open();
                            cm.CommandText = (string)g.kk.yyj() + w.ac.w9 + (string)g.kk.absj() + stockbp + (string)g.kk.acbf();
                            cm.ExecuteNonQuery();
                        }
                        catch (Exception)
                        {
                            ProjectData.ClearProjectError();
                        }
                        finally
                        {
                            cn.Close();
                        }
                    }
                }
            }
        }
    }
}
