/*
 * Moves pets from one customer to a new customer number and maintains rows of TBL_CUSTDATA.
 * MovePetsToCustomer first rewrites each pet's customer number and code in memory. In one
 * serializable transaction it then updates the customer row, each pet's rows in the related tables
 * and the sales records. Only after a commit does it delete image files, and only when
 * removeImages is set. The customer number, customer name and pet codes pass through
 * EscapeSqlLiteral before entering its statements. FindPrecedingCustNo, AddCustNo and DeleteCustNo
 * each open their own connection to read, add or remove TBL_CUSTDATA rows.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class FormCustInfo : Form
    {
        /// <summary>
        /// Returns true only after the transaction commits. On any exception in the transaction, it
        /// rolls back by disposing the transaction, shows a message box and returns false. A
        /// repeated pet id or a code without a hyphen throws before the database is touched.
        /// </summary>
        private bool MovePetsToCustomer(w.CustomerRecord sourceCustomer, string newCustNo, List<w.PetRecord> pets, bool removeImages)
        {
            // One timestamp is shared by every row this move updates.
            string updatedAt = DateAndTime.Now.ToString((string)global::g.kk.zfl());
            int sourceCustId = sourceCustomer.w;
            string customerName = _customer.mf;
            // Original codes are kept by pet id because the reservation update below is matched on
            // the old code, which the loop overwrites.
            var oldPetCodes = new Dictionary<int, string>();
            for (int i = 0; i < pets.Count; i++)
            {
                w.PetRecord pet = pets[i];
                // Dictionary.Add throws on a repeated pet id, before any database work has
                // started.
                oldPetCodes.Add(pet.w, pet.aao);
                pet.aan = newCustNo;
                // The new code is the new customer number, a separator piece and the second
                // hyphen-separated segment of the old code, so "120-3-1" moved to "245" keeps "3".
                // These in-memory changes remain even when the method later returns false.
                pet.aao = newCustNo + (string)global::g.kk.yif() + pet.aao.Split('-')[1];
                pet.o = updatedAt;
            }

            // File paths are gathered before the transaction so that the files can be deleted only
            // once the commit has succeeded.
            var imageFiles = new List<string>();
            if (removeImages)
            {
                foreach (w.PetRecord pet in pets)
                {
                    using (var adapter = new SqlDataAdapter((string)global::g.kk.ambv() + global::w.ac.TBL_IMAGES + (string)global::g.kk.ypz() + Conversions.ToString(pet.w), global::w.ac.ConnectionString1))
                    {
                        var images = new DataTable();
                        adapter.Fill(images);
                        foreach (DataRow row in images.Rows)
                        {
                            string fileName = Conversions.ToString(row[(string)global::g.kk.aaqu()]);
                            // Only files whose second dot-separated segment equals a fixed piece
                            // are collected, compared case-sensitively. A name without a dot
                            // throws here, outside any try block.
                            if (Operators.CompareString(fileName.Split('.')[1], (string)global::g.kk.ambw(), false) == 0)
                            {
                                imageFiles.Add(global::w.ac.PATH_DATA_IMAGE_DIR + (string)global::g.kk.aaqv() + fileName);
                            }
                        }
                    }
                }
            }

            bool result;
            using (var connection = new SqlConnection(global::w.ac.ConnectionString1))
            {
                SqlCommand command = connection.CreateCommand();
                connection.Open();
                // Serializable isolation keeps the rows read and written locked until commit, so
                // the sales ids read below cannot change before the sales updates run.
                command.Transaction = connection.BeginTransaction(IsolationLevel.Serializable);
                try
                {
                    string custNoLiteral = EscapeSqlLiteral(newCustNo);
                    string customerNameLiteral = EscapeSqlLiteral(customerName);
                    // The customer row is updated first, matched by the source customer id.
                    command.CommandText = string.Format((string)global::g.kk.ambx(), global::w.ac.TBL_CUSTDATA, custNoLiteral, updatedAt, sourceCustId);
                    command.ExecuteNonQuery();

                    foreach (w.PetRecord pet in pets)
                    {
                        int petId = pet.w;
                        string petCode = EscapeSqlLiteral(pet.aao);
                        string sql = "";
                        // All statements for one pet are concatenated and sent in a single
                        // ExecuteNonQuery, so a failure in any of them reaches the catch blocks
                        // and aborts the whole move.
                        sql = sql + string.Format((string)global::g.kk.amby(), global::w.ac.TBL_PETDATA, custNoLiteral, petCode, updatedAt, petId);
                        // With removeImages, the face-image statement gets a value made from the
                        // separator piece and the pet id instead of the new pet code.
                        if (removeImages)
                        {
                            sql = sql + string.Format((string)global::g.kk.ambz(), global::w.ac.TBL_FACEIMAGE, (string)global::g.kk.yif() + Conversions.ToString(petId), petId);
                        }
                        else
                        {
                            sql = sql + string.Format((string)global::g.kk.ambz(), global::w.ac.TBL_FACEIMAGE, petCode, petId);
                        }
                        sql = sql + string.Format((string)global::g.kk.alwr(), global::w.ac.TBL_CONSULT_HISTORY, petCode, petId);
                        if (removeImages)
                        {
                            sql = sql + string.Format((string)global::g.kk.aarf(), global::w.ac.TBL_IMAGES, petId);
                        }
                        sql = sql + string.Format((string)global::g.kk.alwr(), global::w.ac.TBL_VISITOR, petCode, petId);
                        sql = sql + string.Format((string)global::g.kk.alwr(), global::w.ac.TBL_HOSP, petCode, petId);
                        // Reservations are matched on the pet's old code from oldPetCodes rather
                        // than on the pet id, and are given the new code.
                        sql = sql + string.Format((string)global::g.kk.alwu(), global::w.ac.TBL_RESERVE, petCode, EscapeSqlLiteral(oldPetCodes[petId]));
                        sql = sql + string.Format((string)global::g.kk.amca(), global::w.ac.TBL_SPEC, custNoLiteral, petCode, petId);
                        sql = sql + string.Format((string)global::g.kk.amcb(), global::w.ac.TBL_DM, custNoLiteral, sourceCustId);
                        sql = sql + string.Format((string)global::g.kk.amcc(), global::w.ac.TBL_DM, petCode, petId);
                        sql = sql + string.Format((string)global::g.kk.amcb(), global::w.ac.k, custNoLiteral, sourceCustId);
                        command.CommandText = sql;
                        command.ExecuteNonQuery();
                    }

                    var salesIds = new List<int>();
                    command.CommandText = (string)global::g.kk.aceb() + global::w.ac.TBL_SALES + (string)global::g.kk.aaqf() + Conversions.ToString(sourceCustId) + (string)global::g.kk.yqa();
                    // The reader must be disposed before the next command runs on this connection,
                    // and the using block guarantees that.
                    using (SqlDataReader reader = command.ExecuteReader())
                    {
                        while (reader.Read())
                        {
                            salesIds.Add(Conversions.ToInteger(reader[(string)global::g.kk.zhz()]));
                        }
                    }
                    // Sales updates run only when the source customer has sales rows. Each sales
                    // id adds one detail statement to a single batch, so ids 7 and 9 give two
                    // statements sent in one call.
                    if (salesIds.Count > 0)
                    {
                        command.CommandText = (string)global::g.kk.yyj() + global::w.ac.TBL_SALES + (string)global::g.kk.amcd() + custNoLiteral + (string)global::g.kk.amce() + customerNameLiteral + (string)global::g.kk.abre() + custNoLiteral + (string)global::g.kk.amcf() + Conversions.ToString(sourceCustId) + (string)global::g.kk.yqa();
                        command.ExecuteNonQuery();
                        string detailSql = "";
                        foreach (int salesId in salesIds)
                        {
                            detailSql = detailSql + (string)global::g.kk.yyj() + global::w.ac.TBL_SALES_DETAIL + (string)global::g.kk.amcg() + customerNameLiteral + (string)global::g.kk.abre() + custNoLiteral + (string)global::g.kk.amch() + Conversions.ToString(salesId) + (string)global::g.kk.yqa();
                        }
                        command.CommandText = detailSql;
                        command.ExecuteNonQuery();
                    }
                    // Commit comes after every statement, so the customer, pets and sales change
                    // together or not at all.
                    command.Transaction.Commit();
                    result = true;
                }
                catch (SqlException ex)
                {
                    ProjectData.SetProjectError(ex);
                    if (command.Transaction != null)
                    {
                        // Disposing an uncommitted SqlTransaction rolls it back, and clearing the
                        // property leaves no stale transaction on the command.
                        command.Transaction.Dispose();
                        command.Transaction = null;
                    }
                    // SQL errors show the server error number with the message, while other
                    // exceptions show only the message.
                    MessageBox.Show((string)global::g.kk.amci() + Conversions.ToString(ex.Number) + (string)global::g.kk.ypq() + ex.Message);
                    result = false;
                    ProjectData.ClearProjectError();
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    if (command.Transaction != null)
                    {
                        command.Transaction.Dispose();
                        command.Transaction = null;
                    }
                    MessageBox.Show(ex.Message);
                    result = false;
                    ProjectData.ClearProjectError();
                }
                finally
                {
                    connection.Close();
                }
            }

            // Files are removed only after a successful commit, so a rolled-back move leaves them
            // in place. Each deletion goes to the recycle bin, and a failure is ignored so the
            // remaining deletions still run.
            if (removeImages && result)
            {
                foreach (w.PetRecord pet in pets)
                {
                    foreach (w.FaceImage image in pet.abe)
                    {
                        // The loop stops at the first null entry, so images after it are not
                        // visited.
                        if (image == null)
                        {
                            break;
                        }
                        string imagePath = global::w.ac.PATH_DATA_IMAGE_DIR + (string)global::g.kk.aaqs() + Conversions.ToString(image.Id) + (string)global::g.kk.aaqr();
                        try
                        {
                            // Face images are checked for existence first. The collected image
                            // files are not checked, so a missing one throws and is caught and
                            // ignored.
                            if (File.Exists(imagePath))
                            {
                                global::EvviZo.My.MyProject.Computer.FileSystem.DeleteFile(imagePath, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException);
                            }
                        }
                        catch (Exception ex)
                        {
                            ProjectData.SetProjectError(ex);
                            ProjectData.ClearProjectError();
                        }
                    }
                }
                foreach (string imageFile in imageFiles)
                {
                    try
                    {
                        global::EvviZo.My.MyProject.Computer.FileSystem.DeleteFile(imageFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException);
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
                }
            }
            return result;
        }

        /// <summary>
        /// Doubles single quotes so the value can sit inside a quoted SQL literal, turning O'Neil
        /// into O''Neil. Null stays null, and no other character is changed.
        /// </summary>
        private static string EscapeSqlLiteral(string value)
        {
            return value == null ? null : value.Replace("'", "''");
        }

        /// <summary>
        /// Walks the rows in the order the query returns them and takes the first number n with 0
        /// &lt; n &lt;= custNo, so rows 30, 20, 10 with custNo "25" give "20". If no row qualifies
        /// it falls back to the last row ("5" gives "10"). An empty table gives "", and an error
        /// gives "" after a message box.
        /// </summary>
        private string FindPrecedingCustNo(string custNo)
        {
            string found = "";
            try
            {
                var table = new DataTable();
                using (var connection = new SqlConnection(global::w.ac.ConnectionString1))
                {
                    connection.Open();
                    SqlCommand command = connection.CreateCommand();
                    command.CommandText = (string)global::g.kk.alvl() + global::w.ac.TBL_CUSTDATA + (string)global::g.kk.ambu();
                    table.Load(command.ExecuteReader());
                }
                foreach (DataRow row in table.Rows)
                {
                    int no = Conversions.ToInteger(row[(string)global::g.kk.aauf()]);
                    // custNo is parsed again for each row; text that is not an integer throws on
                    // the first row and takes the error path.
                    if (no > 0 && no <= Conversions.ToInteger(custNo))
                    {
                        found = Conversions.ToString(row[(string)global::g.kk.aauf()]);
                        break;
                    }
                }
                if (Operators.CompareString(found, "", false) == 0 && table.Rows.Count != 0)
                {
                    found = Conversions.ToString(table.Rows[checked(table.Rows.Count - 1)][(string)global::g.kk.aauf()]);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                MessageBox.Show(ex.Message);
                ProjectData.ClearProjectError();
            }
            return found;
        }

        private void AddCustNo(string custNo)
        {
            // The kind column is always set to "1" for rows added here.
            string kind = Conversions.ToString(1);
            try
            {
                // The whole table is loaded so the adapter has the schema that SqlCommandBuilder
                // needs to generate the insert; the builder must exist before Update is called.
                var adapter = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.TBL_CUSTDATA, global::w.ac.ConnectionString1);
                var dataSet = new DataSet();
                adapter.Fill(dataSet, global::w.ac.TBL_CUSTDATA);
                var table = dataSet.Tables[global::w.ac.TBL_CUSTDATA];
                DataRow row = table.NewRow();
                row[(string)global::g.kk.aduu()] = kind;
                row[(string)global::g.kk.aauf()] = custNo;
                // The third column is set to an empty string rather than left as DBNull.
                row[(string)global::g.kk.abdm()] = "";
                table.Rows.Add(row);
                var builder = new SqlCommandBuilder(adapter);
                adapter.Update(table);
            }
            catch (Exception ex)
            {
                // Errors are shown in a message box, and the row is not added.
                ProjectData.SetProjectError(ex);
                MessageBox.Show(ex.Message);
                ProjectData.ClearProjectError();
            }
        }

        private void DeleteCustNo(string custNo)
        {
            try
            {
                var adapter = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.TBL_CUSTDATA, global::w.ac.ConnectionString1);
                DataTable table = new DataTable();
                adapter.Fill(table);
                var builder = new SqlCommandBuilder(adapter);
                // Only the first row matching custNo is deleted. If none matches, indexing [0]
                // throws, and the catch ignores it without any message, unlike AddCustNo.
                DataRow row = table.Select((string)global::g.kk.adtv() + custNo + (string)global::g.kk.ydw())[0];
                row.Delete();
                adapter.Update(table);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }
    }
}
