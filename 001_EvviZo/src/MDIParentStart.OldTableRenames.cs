/*
 * Issues a fixed series of SQL statements through one caller-supplied SqlCommand, with one method
 * per table named in AddOn7.OldTableNames. Most methods first execute a short statement built
 * around RENAME_ARGS_A or RENAME_ARGS_B. They then join the pieces of a statement for the table
 * named by an OldTableNames constant, often followed by further statements that repeat that table
 * name, and run the whole text as one batch. The methods share no fields; their only shared state
 * is the command object, whose CommandText each overwrites, so the connection, transaction and
 * timeout are whatever the caller set up. Each call runs its statements in order, stops at the
 * first failure and rethrows it as a plain Exception carrying only the message.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data.SqlClient;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;

namespace EvviZo
{

    public partial class MDIParentStart : Form
    {
        /// <summary>
        /// Runs two batches. The first is the RENAME_ARGS_A statement. The second holds the
        /// statement for OldTableNames.TABLE plus seven follow-on statements, each starting with
        /// the zej piece and the same table name. The second batch is built and sent only after the
        /// first has executed without throwing, so a failure in the first means the second never
        /// runs.
        /// </summary>
        private void CreateTableTable(SqlCommand @as)
        {
            try
            {
                // The row count returned by ExecuteNonQuery is ignored; only an exception stops
                // the method.
                @as.CommandText = global::g.kk.abqo() + AddOn7.OldTableNames.RENAME_ARGS_A + global::g.kk.yqa();
                @as.ExecuteNonQuery();

                // Pieces are appended with no separators added here, so any spacing or statement
                // breaks between them must already be inside the pieces themselves.
                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.TABLE);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.adfu());
                ba.Append(global::g.kk.adfv());
                ba.Append(global::g.kk.adfw());
                ba.Append(global::g.kk.adfx());
                ba.Append(global::g.kk.adfy());
                ba.Append(global::g.kk.ytg());

                // Each follow-on statement repeats the table constant, so changing
                // OldTableNames.TABLE changes every statement in this batch together.
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.TABLE + global::g.kk.adfz());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.TABLE + global::g.kk.adga());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.TABLE + global::g.kk.adgb());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.TABLE + global::g.kk.adgc());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.TABLE + global::g.kk.adgd());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.TABLE + global::g.kk.adge());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.TABLE + global::g.kk.adgf());
                // All eight statements go to the server in one ExecuteNonQuery call. Statements
                // that ran before a failing one are not undone by this method; only a transaction
                // the caller placed on the command could roll them back.
                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                // SetProjectError records the exception for Visual Basic's Err object before the
                // rethrow. The new Exception keeps only the message, so the caller sees neither
                // the original exception type (for example SqlException), its server error details
                // nor the original stack trace, and cannot filter by exception type.
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Same two-step shape as the TABLE method, but uses RENAME_ARGS_B and sends a single
        /// statement for PET_TYPE_SECT with no follow-on statements.
        /// </summary>
        private void CreatePetTypeSectTable(SqlCommand @as)
        {
            try
            {
                @as.CommandText = global::g.kk.abqo() + AddOn7.OldTableNames.RENAME_ARGS_B + global::g.kk.yqa();
                @as.ExecuteNonQuery();

                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.PET_TYPE_SECT);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.adfm());
                ba.Append(global::g.kk.adfn());
                // The acxy piece is also used in the MSTSERV, TAXS, KIND and PRICE statements, so
                // editing it changes all five.
                ba.Append(global::g.kk.acxy());
                ba.Append(global::g.kk.adfo());
                ba.Append(global::g.kk.adfp());
                ba.Append(global::g.kk.adfq());
                ba.Append(global::g.kk.adfr());
                ba.Append(global::g.kk.adfs());
                ba.Append(global::g.kk.adft());
                ba.Append(global::g.kk.ytg());

                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Sends one statement for OldTableNames.MFEE. No RENAME_ARGS statement comes first, so
        /// this is the only execution the method performs.
        /// </summary>
        private void CreateMfeeTable(SqlCommand @as)
        {
            try
            {
                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.MFEE);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.adfc());
                // The adbm piece is shared with the RESERVE statement.
                ba.Append(global::g.kk.adbm());
                ba.Append(global::g.kk.adfd());
                ba.Append(global::g.kk.adfe());
                ba.Append(global::g.kk.adff());
                ba.Append(global::g.kk.adfg());
                ba.Append(global::g.kk.adfh());
                ba.Append(global::g.kk.adfi());
                ba.Append(global::g.kk.adfj());
                ba.Append(global::g.kk.adfk());
                ba.Append(global::g.kk.adfl());
                ba.Append(global::g.kk.ytg());

                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Executes two separate commands in sequence, first for MFILE and then for MFILE_SUB,
        /// reusing one StringBuilder. If the MFILE_SUB command fails, the MFILE command has already
        /// run and this method does nothing to reverse it.
        /// </summary>
        private void CreateMfileTables(SqlCommand @as)
        {
            try
            {
                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.MFILE);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.adde());
                ba.Append(global::g.kk.addf());
                ba.Append(global::g.kk.addg());
                ba.Append(global::g.kk.addh());
                ba.Append(global::g.kk.addi());
                ba.Append(global::g.kk.addj());
                ba.Append(global::g.kk.addk());
                ba.Append(global::g.kk.addl());
                ba.Append(global::g.kk.addm());
                // The addc piece also appears in the KART statement.
                ba.Append(global::g.kk.addc());
                ba.Append(global::g.kk.addn());
                ba.Append(global::g.kk.addo());
                ba.Append(global::g.kk.addp());
                ba.Append(global::g.kk.addq());
                ba.Append(global::g.kk.addr());
                ba.Append(global::g.kk.adds());
                ba.Append(global::g.kk.addt());
                ba.Append(global::g.kk.addu());
                ba.Append(global::g.kk.addv());
                ba.Append(global::g.kk.addw());
                ba.Append(global::g.kk.addx());
                ba.Append(global::g.kk.addy());
                ba.Append(global::g.kk.addz());
                ba.Append(global::g.kk.adea());
                ba.Append(global::g.kk.adeb());
                ba.Append(global::g.kk.adec());
                ba.Append(global::g.kk.aded());
                ba.Append(global::g.kk.adee());
                ba.Append(global::g.kk.adef());
                ba.Append(global::g.kk.adeg());
                ba.Append(global::g.kk.adeh());
                ba.Append(global::g.kk.adei());
                ba.Append(global::g.kk.adej());
                ba.Append(global::g.kk.adek());
                ba.Append(global::g.kk.adel());
                ba.Append(global::g.kk.adem());
                ba.Append(global::g.kk.aden());
                ba.Append(global::g.kk.ytg());
                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
                // Clear empties the builder so the second command starts fresh. Without it, the
                // MFILE statement would be sent again ahead of the MFILE_SUB text.
                ba.Clear();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.MFILE_SUB);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.adeo());
                ba.Append(global::g.kk.adep());
                ba.Append(global::g.kk.adeq());
                ba.Append(global::g.kk.ader());
                ba.Append(global::g.kk.ades());
                ba.Append(global::g.kk.adet());
                ba.Append(global::g.kk.adeu());
                ba.Append(global::g.kk.adev());
                ba.Append(global::g.kk.adew());
                ba.Append(global::g.kk.adex());
                ba.Append(global::g.kk.adey());
                ba.Append(global::g.kk.adez());
                ba.Append(global::g.kk.adfa());
                ba.Append(global::g.kk.adfb());
                ba.Append(global::g.kk.ytg());
                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Sends one statement for KART with sixteen pieces between yht and ytg and no preceding
        /// RENAME_ARGS statement.
        /// </summary>
        private void CreateKartTable(SqlCommand @as)
        {
            try
            {
                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.KART);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.adco());
                ba.Append(global::g.kk.adcp());
                ba.Append(global::g.kk.adcq());
                ba.Append(global::g.kk.adcr());
                ba.Append(global::g.kk.adcs());
                ba.Append(global::g.kk.adct());
                ba.Append(global::g.kk.adcu());
                ba.Append(global::g.kk.adcv());
                ba.Append(global::g.kk.adcw());
                ba.Append(global::g.kk.adcx());
                ba.Append(global::g.kk.adcy());
                ba.Append(global::g.kk.adcz());
                ba.Append(global::g.kk.adda());
                ba.Append(global::g.kk.addb());
                ba.Append(global::g.kk.addc());
                ba.Append(global::g.kk.addd());
                ba.Append(global::g.kk.ytg());
                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Runs the RENAME_ARGS_B statement, then a short statement for MSTSERV, with the same
        /// shape as PET_TYPE_SECT.
        /// </summary>
        private void CreateMstservTable(SqlCommand @as)
        {
            try
            {
                @as.CommandText = global::g.kk.abqo() + AddOn7.OldTableNames.RENAME_ARGS_B + global::g.kk.yqa();
                @as.ExecuteNonQuery();

                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.MSTSERV);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.adcl());
                ba.Append(global::g.kk.acxy());
                ba.Append(global::g.kk.adcm());
                ba.Append(global::g.kk.adcn());
                ba.Append(global::g.kk.ytg());
                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Runs the RENAME_ARGS_B statement, then the IDX statement, which has ten pieces between
        /// yht and ytg.
        /// </summary>
        private void CreateIdxTable(SqlCommand @as)
        {
            try
            {
                @as.CommandText = global::g.kk.abqo() + AddOn7.OldTableNames.RENAME_ARGS_B + global::g.kk.yqa();
                @as.ExecuteNonQuery();

                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.IDX);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.adcb());
                ba.Append(global::g.kk.adcc());
                ba.Append(global::g.kk.adcd());
                ba.Append(global::g.kk.adce());
                ba.Append(global::g.kk.adcf());
                ba.Append(global::g.kk.adcg());
                ba.Append(global::g.kk.adch());
                ba.Append(global::g.kk.adci());
                ba.Append(global::g.kk.adcj());
                ba.Append(global::g.kk.adck());
                ba.Append(global::g.kk.ytg());
                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Builds CommandText by repeated string concatenation on the command itself rather than a
        /// StringBuilder, then executes it once. The piece after the table name is adbt rather than
        /// the yht piece the other statements use, and no RENAME_ARGS statement precedes it.
        /// </summary>
        private void CreateTaxsTable(SqlCommand @as)
        {
            try
            {
                // Plain assignment here discards any text the command still held from an earlier
                // call. Every later line must use += or the pieces before it are lost.
                @as.CommandText = global::g.kk.abqx() + AddOn7.OldTableNames.TAXS;
                @as.CommandText += global::g.kk.adbt();
                @as.CommandText += global::g.kk.acxy();
                @as.CommandText += global::g.kk.adbu();
                @as.CommandText += global::g.kk.adbv();
                @as.CommandText += global::g.kk.adbw();
                @as.CommandText += global::g.kk.adbx();
                @as.CommandText += global::g.kk.adby();
                @as.CommandText += global::g.kk.adbz();
                @as.CommandText += global::g.kk.adca();
                @as.CommandText += global::g.kk.ytg();

                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Sends one statement for RESERVE with no preceding statement; it shares the adbm piece
        /// with MFEE.
        /// </summary>
        private void CreateReserveTable(SqlCommand @as)
        {
            try
            {
                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.RESERVE);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.adbl());
                ba.Append(global::g.kk.adbm());
                ba.Append(global::g.kk.adbn());
                ba.Append(global::g.kk.adbo());
                ba.Append(global::g.kk.adbp());
                ba.Append(global::g.kk.adbq());
                ba.Append(global::g.kk.adbr());
                ba.Append(global::g.kk.adbs());
                ba.Append(global::g.kk.ytg());
                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Runs the RENAME_ARGS_A statement, then one batch with the PASSBOOK statement and six
        /// follow-on statements, each made of zej, PASSBOOK and its own piece.
        /// </summary>
        private void CreatePassbookTable(SqlCommand @as)
        {
            try
            {
                @as.CommandText = global::g.kk.abqo() + AddOn7.OldTableNames.RENAME_ARGS_A + global::g.kk.yqa();
                @as.ExecuteNonQuery();

                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.PASSBOOK);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.adba());
                ba.Append(global::g.kk.adbb());
                ba.Append(global::g.kk.adbc());
                ba.Append(global::g.kk.adbd());
                ba.Append(global::g.kk.adbe());
                ba.Append(global::g.kk.ytg());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.PASSBOOK + global::g.kk.adbf());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.PASSBOOK + global::g.kk.adbg());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.PASSBOOK + global::g.kk.adbh());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.PASSBOOK + global::g.kk.adbi());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.PASSBOOK + global::g.kk.adbj());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.PASSBOOK + global::g.kk.adbk());

                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Runs the RENAME_ARGS_A statement, then one batch with the SR7RENPA statement followed by
        /// eighteen follow-on statements. Here the zej-plus-table prefix and each trailing piece
        /// are appended as two separate calls instead of one concatenation. The text is the same
        /// either way, but the two lines of each pair must stay in order.
        /// </summary>
        private void CreateSr7renpaTable(SqlCommand @as)
        {
            try
            {
                @as.CommandText = global::g.kk.abqo() + AddOn7.OldTableNames.RENAME_ARGS_A + global::g.kk.yqa();
                @as.ExecuteNonQuery();

                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.aczy());
                ba.Append(global::g.kk.aczz());
                ba.Append(global::g.kk.adaa());
                ba.Append(global::g.kk.adab());
                ba.Append(global::g.kk.adac());
                ba.Append(global::g.kk.adad());
                ba.Append(global::g.kk.adae());
                ba.Append(global::g.kk.adaf());
                ba.Append(global::g.kk.adag());
                ba.Append(global::g.kk.adah());
                ba.Append(global::g.kk.ytg());
                // The pairs run from adai to adaz in order. Adding or removing a statement means
                // adding or removing both lines of a pair, or a prefix ends up joined to the wrong
                // piece.
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adai());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adaj());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adak());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adal());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adam());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adan());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adao());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adap());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adaq());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adar());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adas());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adat());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adau());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adav());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adaw());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adax());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.aday());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SR7RENPA);
                ba.Append(global::g.kk.adaz());

                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Adds one lookup between the RENAME_ARGS_A statement and the build step. It reads a
        /// single value through a query on TLOG_SOURCE and splices that value into the third
        /// follow-on statement of the TLOG batch.
        /// </summary>
        private void CreateTlogTable(SqlCommand @as)
        {
            try
            {
                @as.CommandText = global::g.kk.abqo() + AddOn7.OldTableNames.RENAME_ARGS_A + global::g.kk.yqa();
                @as.ExecuteNonQuery();

                // This is the fallback value, kept whenever the lookup below does not yield
                // something numeric.
                string tblname = Conversions.ToString(global::g.kk.absg());
                @as.CommandText = global::g.kk.aczp() + AddOn7.OldTableNames.TLOG_SOURCE + global::g.kk.yqa();
                // ExecuteScalar returns the first column of the first row, or null when the query
                // returns no rows; a database NULL comes back as DBNull.
                var ma = RuntimeHelpers.GetObjectValue(@as.ExecuteScalar());
                // IsNumeric accepts numeric values and strings that parse as numbers, and rejects
                // null and DBNull. A scalar of 42 makes tblname "42"; no rows or a NULL leaves the
                // absg value in place.
                if (Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(ma)))
                    tblname = Conversions.ToString(ma);

                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.TLOG);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.aczq());
                ba.Append(global::g.kk.aczr());
                ba.Append(global::g.kk.aczs());
                ba.Append(global::g.kk.aczt());
                ba.Append(global::g.kk.ytg());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.TLOG + global::g.kk.aczu());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.TLOG + global::g.kk.aczv());
                // The tblname text is placed directly between the aczw and ytg pieces. Whatever
                // string it holds becomes part of the SQL text as is, with no quoting added by
                // this code.
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.TLOG + global::g.kk.aczw() + tblname + global::g.kk.ytg());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.TLOG + global::g.kk.aczx());
                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Runs the RENAME_ARGS_A statement, then one batch with the TIMS statement and two
        /// follow-on statements built from zej, TIMS and aczn or aczo.
        /// </summary>
        private void CreateTimsTable(SqlCommand @as)
        {
            try
            {
                @as.CommandText = global::g.kk.abqo() + AddOn7.OldTableNames.RENAME_ARGS_A + global::g.kk.yqa();
                @as.ExecuteNonQuery();

                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.TIMS);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.aczj());
                ba.Append(global::g.kk.aczk());
                ba.Append(global::g.kk.aczl());
                ba.Append(global::g.kk.aczm());
                ba.Append(global::g.kk.ytg());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.TIMS + global::g.kk.aczn());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.TIMS + global::g.kk.aczo());

                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Runs the RENAME_ARGS_A statement, then one batch with the SYSM statement and a single
        /// follow-on statement ending in aczi.
        /// </summary>
        private void CreateSysmTable(SqlCommand @as)
        {
            try
            {
                @as.CommandText = global::g.kk.abqo() + AddOn7.OldTableNames.RENAME_ARGS_A + global::g.kk.yqa();
                @as.ExecuteNonQuery();

                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.SYSM);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.aczg());
                ba.Append(global::g.kk.aczh());
                ba.Append(global::g.kk.ytg());
                ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SYSM + global::g.kk.aczi());

                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Runs the RENAME_ARGS_B statement, then the KIND statement, which shares the acxy piece
        /// with four other statements.
        /// </summary>
        private void CreateKindTable(SqlCommand @as)
        {
            try
            {
                @as.CommandText = global::g.kk.abqo() + AddOn7.OldTableNames.RENAME_ARGS_B + global::g.kk.yqa();
                @as.ExecuteNonQuery();

                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.KIND);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.acyz());
                ba.Append(global::g.kk.acza());
                ba.Append(global::g.kk.acxy());
                ba.Append(global::g.kk.aczb());
                ba.Append(global::g.kk.aczc());
                ba.Append(global::g.kk.aczd());
                ba.Append(global::g.kk.acze());
                ba.Append(global::g.kk.aczf());
                ba.Append(global::g.kk.ytg());

                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Runs the RENAME_ARGS_B statement, then a short PRICE statement that also includes the
        /// shared acxy piece.
        /// </summary>
        private void CreatePriceTable(SqlCommand @as)
        {
            try
            {
                @as.CommandText = global::g.kk.abqo() + AddOn7.OldTableNames.RENAME_ARGS_B + global::g.kk.yqa();
                @as.ExecuteNonQuery();

                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.PRICE);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.acyw());
                ba.Append(global::g.kk.acxy());
                ba.Append(global::g.kk.acyx());
                ba.Append(global::g.kk.acyy());
                ba.Append(global::g.kk.ytg());

                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Performs three executions: the RENAME_ARGS_A statement, the DEPT statement, and then a
        /// separate follow-on statement built with += on the command. The follow-on is sent as its
        /// own batch only after the DEPT statement has executed without throwing.
        /// </summary>
        private void CreateDeptTable(SqlCommand @as)
        {
            try
            {
                @as.CommandText = global::g.kk.abqo() + AddOn7.OldTableNames.RENAME_ARGS_A + global::g.kk.yqa();
                @as.ExecuteNonQuery();

                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.DEPT);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.acyo());
                ba.Append(global::g.kk.acyp());
                ba.Append(global::g.kk.acyq());
                ba.Append(global::g.kk.acyr());
                ba.Append(global::g.kk.ytg());

                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();

                // Assignment resets CommandText so the DEPT statement just executed is not sent
                // again. The += lines then add pieces including zfh, zhp and zhq, which appear
                // nowhere else here.
                @as.CommandText = global::g.kk.zej() + AddOn7.OldTableNames.DEPT;
                @as.CommandText += global::g.kk.acys();
                @as.CommandText += global::g.kk.acyt();
                @as.CommandText += global::g.kk.acyu();
                @as.CommandText += global::g.kk.zfh();
                @as.CommandText += global::g.kk.acyv();
                @as.CommandText += global::g.kk.zhp();
                @as.CommandText += global::g.kk.zhq();
                @as.CommandText += global::g.kk.ytg();

                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Runs the RENAME_ARGS_B statement, then the PERSON statement, which has three pieces
        /// between yht and ytg.
        /// </summary>
        private void CreatePersonTable(SqlCommand @as)
        {
            try
            {
                @as.CommandText = global::g.kk.abqo() + AddOn7.OldTableNames.RENAME_ARGS_B + global::g.kk.yqa();
                @as.ExecuteNonQuery();

                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.PERSON);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.acyl());
                ba.Append(global::g.kk.acym());
                ba.Append(global::g.kk.acyn());
                ba.Append(global::g.kk.ytg());

                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }

        /// <summary>
        /// Runs the RENAME_ARGS_A statement, then one batch with the SYSTABLE statement plus one
        /// follow-on statement per entry in STAMP_COLUMNS, each carrying the same current-time
        /// text.
        /// </summary>
        private void CreateSysTable(SqlCommand @as)
        {
            try
            {
                @as.CommandText = global::g.kk.abqo() + AddOn7.OldTableNames.RENAME_ARGS_A + global::g.kk.yqa();
                @as.ExecuteNonQuery();

                var ba = new StringBuilder();
                ba.Append(global::g.kk.abqx() + AddOn7.OldTableNames.SYSTABLE);
                ba.Append(global::g.kk.yht());
                ba.Append(global::g.kk.acyi());
                ba.Append(global::g.kk.acyj());
                ba.Append(global::g.kk.acyk());
                ba.Append(global::g.kk.ytg());

                // The time is read once, before the loop, so every column's statement gets
                // identical text even if the clock moves during the loop. DateAndTime.Now is local
                // machine time, and the format string comes from the aaov piece.
                var tblname = DateAndTime.Now.ToString(Conversions.ToString(global::g.kk.aaov()));
                // Produces one follow-on statement per column name, in the collection's
                // enumeration order. An empty STAMP_COLUMNS leaves only the SYSTABLE statement in
                // the batch; two names give two follow-ons with the same time text.
                foreach (var s in AddOn7.OldTableNames.STAMP_COLUMNS)
                {
                    // The column name s and the time text are placed between the abrd, abre and
                    // abrf pieces as is, so they become part of the SQL text with no quoting added
                    // by this code.
                    ba.Append(global::g.kk.zej() + AddOn7.OldTableNames.SYSTABLE + global::g.kk.abrd() + s + global::g.kk.abre() + tblname + global::g.kk.abrf());
                }

                @as.CommandText = ba.ToString();
                @as.ExecuteNonQuery();
            }
            catch (Exception e77)
            {
                ProjectData.SetProjectError(e77);
                var ex = e77;
                throw new Exception(ex.Message);
            }
        }
    }
}
