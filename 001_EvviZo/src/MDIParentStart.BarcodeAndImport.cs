/*
 * Finds members from a scanned barcode, and prepares the server database when data is imported.
 * FindCustomerByBarcode and FindFriendByBarcode each reload their member table into a shared
 * field. They try an exact barcode match, and for codes not starting with 606, 605 or 610 they
 * retry with leading characters dropped; the matched code comes back through memberCode. The
 * customer search then picks that member's pets. ImportToDatabase has EnsureTables create any
 * missing tables in two databases before the other import steps, and runs its later stages
 * separately so that one failing stage does not stop the next. The rest keeps a clock label
 * current and disposes the visit history dialog when it closes.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class MDIParentStart : Form
    {
        #region "バーコード情報から会員情報・パケクルート情報を取得"
        /// <summary>
        /// バーコード情報から会員情報を取得
        /// </summary>
        /// <param name="barcode">バーコード(ヘッダトレイラ無し)</param>
        /// <param name="memberCode">該当した会員のバーコード。無し場合はリーダー入力した値が入る</param>
        /// <returns>ペット情報or無し</returns>
        private DataRow[] FindCustomerByBarcode(string barcode, ref string memberCode)
        {
            // The prefix check below reads the first three characters, so shorter codes are
            // rejected at once. In that case null is returned and memberCode keeps the value the
            // caller passed in.
            if (barcode.Length < 3)
            {
                return null;
            }
            // log builds a step-by-step trace. It is only written out, to a text file, when the
            // outer catch runs.
            var log = "";
            try
            {
                log += Constants.vbCrLf + "--------------------" + Constants.vbCrLf;
                log += ":顧客検索" + Constants.vbCrLf;
                DataRow[] petRows = null;

                // メモリ上検索 Customer情報
                _customerTable = new DataTable();
                // Every call reads all undeleted customer rows from the server into
                // _customerTable, replacing the previous copy. The matching below then runs on
                // this in-memory table with DataTable.Select.
                string query = "SELECT * FROM " + global::w.ac.TBL_CUSTDATA + " " + Constants.vbCrLf + "WHERE (I_DEL_FLG = '0') " + Constants.vbCrLf + "ORDER BY I_RANK DESC, I_TEL_TIME DESC ";
                System.Data.SqlClient.SqlDataAdapter customerAdapter = new System.Data.SqlClient.SqlDataAdapter(query, global::w.ac.ConnectionString1);
                try
                {
                    // Fill opens and closes the adapter's connection itself. The finally block
                    // disposes the adapter even when Fill throws.
                    customerAdapter.Fill(_customerTable);
                }
                finally
                {
                    if (customerAdapter != null)
                    {
                        ((IDisposable)customerAdapter).Dispose();
                    }
                }
                log += (string)global::g.kk.adgv();
                // バーコードは10桁か？
                DataRow[] customerRows = _customerTable.Select(string.Format("I_BAR = '{0}'", barcode.Replace("'", "''")));
                // Exact match first: some row's I_BAR equals the whole scanned code. The quote
                // doubling in the filter keeps the expression valid when a code contains an
                // apostrophe.
                if (customerRows.Length > 0)
                {
                    log += ":顧客検索:バーコードは10桁" + Constants.vbCrLf;

                    // 個人会員のバーコード情報
                    string code = barcode;
                    // Operators.CompareString with false is a binary comparison. memberCode
                    // becomes the value of the first column that equals the scanned code exactly,
                    // checking I_BAR, then I_SUB2_BAR, I_SUB3_BAR and I_SUB4_BAR. If none is
                    // equal, memberCode is the scanned code itself.
                    if (Operators.CompareString(code, Conversions.ToString(customerRows[0]["I_BAR"]), false) == 0)
                    {
                        // 顧客本人
                        memberCode = Conversions.ToString(customerRows[0]["I_BAR"]);
                    }
                    else if (Operators.CompareString(code, Conversions.ToString(customerRows[0]["I_SUB2_BAR"]), false) == 0)
                    {
                        // 顧客の奥様
                        memberCode = Conversions.ToString(customerRows[0]["I_SUB2_BAR"]);
                    }
                    else if (Operators.CompareString(code, Conversions.ToString(customerRows[0]["I_SUB3_BAR"]), false) == 0)
                    {
                        // 顧客の息子
                        memberCode = Conversions.ToString(customerRows[0]["I_SUB3_BAR"]);
                    }
                    else if (Operators.CompareString(code, Conversions.ToString(customerRows[0]["I_SUB4_BAR"]), false) == 0)
                    {
                        // 顧客の娘
                        memberCode = Conversions.ToString(customerRows[0]["I_SUB4_BAR"]);
                    }
                    else
                    {
                        // 指定無し パケクルートの場合は、元のコード(7桁以上)が返る
                        memberCode = barcode;
                    }
                }
                else
                {
                    // No row has the whole code in I_BAR, so a shorter code is searched for inside
                    // it.
                    log += ":顧客検索:バーコードは10桁ではない" + Constants.vbCrLf;
                    // 会員コードの10桁の場合の処理 ■□■□■□が会員コード
                    var prefix = barcode.Substring(0, 3); // 最初の3文字を取得
                    // Codes starting with 606, 605 or 610 skip the suffix search. For them
                    // customerRows stays the empty exact-match result, which leads to the
                    // no-customer branch below.
                    if ((Operators.CompareString(prefix, "606", false) != 0 && Operators.CompareString(prefix, "605", false) != 0) && Operators.CompareString(prefix, "610", false) != 0)
                    {
                        // 606,605,610で始まる会員コードではない
                        string part = barcode;
                        // Each pass drops the first character and retries, while at least six
                        // remain. This finds a customer whose I_BAR is a tail of the scanned code.
                        // For "X00123456" the passes try "X00123456", "00123456", "0123456" and
                        // "123456", then stop, because "23456" has only five characters.
                        while (part.Length >= 6)
                        {
                            // The first pass repeats the exact search with the full code. The loop
                            // ends at the first length that matches, so the longest matching tail
                            // wins.
                            customerRows = _customerTable.Select(string.Format("I_BAR = '{0}'", part.Replace("'", "''")));
                            if (customerRows.Length > 0)
                            {
                                // DBNull sub-codes are turned into "" so that they can take part
                                // in the string comparisons below.
                                string sub1 = Information.IsDBNull(customerRows[0]["I_SUB1_BAR"]) ? "" : Conversions.ToString(customerRows[0]["I_SUB1_BAR"]);
                                string sub2 = Information.IsDBNull(customerRows[0]["I_SUB2_BAR"]) ? "" : Conversions.ToString(customerRows[0]["I_SUB2_BAR"]);
                                string sub3 = Information.IsDBNull(customerRows[0]["I_SUB3_BAR"]) ? "" : Conversions.ToString(customerRows[0]["I_SUB3_BAR"]);
                                string sub4 = Information.IsDBNull(customerRows[0]["I_SUB4_BAR"]) ? "" : Conversions.ToString(customerRows[0]["I_SUB4_BAR"]);

                                // 個人会員のバーコード情報
                                string partCode = part;
                                if (Operators.CompareString(partCode, Conversions.ToString(customerRows[0]["I_BAR"]), false) == 0)
                                {
                                    // 顧客本人
                                    memberCode = Conversions.ToString(customerRows[0]["I_BAR"]);
                                }
                                else if (Operators.CompareString(partCode, Conversions.ToString(customerRows[0]["I_SUB2_BAR"]), false) == 0)
                                {
                                    // 顧客の奥様
                                    memberCode = Conversions.ToString(customerRows[0]["I_SUB2_BAR"]);
                                }
                                else if (Operators.CompareString(partCode, Conversions.ToString(customerRows[0]["I_SUB3_BAR"]), false) == 0)
                                {
                                    // 顧客の息子
                                    memberCode = Conversions.ToString(customerRows[0]["I_SUB3_BAR"]);
                                }
                                else if (Operators.CompareString(partCode, Conversions.ToString(customerRows[0]["I_SUB4_BAR"]), false) == 0)
                                {
                                    // 顧客の娘
                                    memberCode = Conversions.ToString(customerRows[0]["I_SUB4_BAR"]);
                                }
                                else if (Operators.CompareString(partCode, sub1, false) == 0)
                                {
                                    // I_SUB1_BAR is compared only in this suffix path. The
                                    // exact-match path above never sets memberCode from it.
                                    memberCode = Conversions.ToString(customerRows[0]["I_SUB1_BAR"]);
                                }
                                else if (Operators.CompareString(partCode, sub2, false) == 0)
                                {
                                    memberCode = Conversions.ToString(customerRows[0]["I_SUB2_BAR"]);
                                }
                                else if (Operators.CompareString(partCode, sub3, false) == 0)
                                {
                                    memberCode = Conversions.ToString(customerRows[0]["I_SUB3_BAR"]);
                                }
                                else if (Operators.CompareString(partCode, sub4, false) == 0)
                                {
                                    memberCode = Conversions.ToString(customerRows[0]["I_SUB4_BAR"]);
                                }
                                else
                                {
                                    // 指定無し パケクルートの場合は、元のコード(7桁以上)が返る
                                    memberCode = barcode;
                                }

                                // 該当行あり
                                break;
                            }

                            // バーコード桁数 --
                            part = part.Substring(1);
                        }
                    }
                }
                log += ":顧客検索:検索終了" + Constants.vbCrLf;
                // Pets are looked up only when a customer row was found. The pet id comes from the
                // first matching customer row.
                if (customerRows.Length > 0)
                {
                    log += ":ペット検索:開始" + Constants.vbCrLf;

                    // 登録手順ＣＤのペットID取得
                    int petId = Conversions.ToInteger(customerRows[0]["I_PET_ID"]);
                    DataTable petTable = new DataTable();
                    // The filter uses only the pet table (format argument 1) and the pet id
                    // (argument 2), and keeps undeleted rows ordered by rank and newest
                    // I_DATETIME.
                    System.Data.SqlClient.SqlDataAdapter petAdapter = new System.Data.SqlClient.SqlDataAdapter(string.Format("SELECT * FROM {1} " + Constants.vbCrLf + "WHERE (I_PET_ID = {2}) AND (I_DEL_FLG = '0') " + Constants.vbCrLf + "ORDER BY I_RANK DESC, I_DATETIME DESC ", global::w.ac.TBL_CUSTDATA, global::w.ac.TBL_PETDATA, petId), global::w.ac.ConnectionString1);
                    try
                    {
                        petAdapter.Fill(petTable);
                    }
                    finally
                    {
                        if (petAdapter != null)
                        {
                            ((IDisposable)petAdapter).Dispose();
                        }
                    }
                    log += ":ペット検索:検索終了" + Constants.vbCrLf + ":ペット検索:最優先ペット検索:開始(SQLServer)" + Constants.vbCrLf;
                    // Rows whose I_SYU_KBN is 0 are preferred, newest first. When there are none,
                    // any row is taken, newest first.
                    petRows = petTable.Select("I_SYU_KBN = 0", "I_DATETIME DESC"); // 種別=0を最優先に探す
                    log += ":ペット検索:最優先ペット検索:検索終了" + Constants.vbCrLf + ":ペット検索:ペット情報がなければペットの指定無しで再検索:開始" + Constants.vbCrLf;
                    if (petRows.Length == 0)
                    {
                        petRows = petTable.Select(null, "I_DATETIME DESC"); // 種別指定無し
                    }
                    log += ":ペット検索:ペット情報がなければペットの指定無しで再検索:検索終了" + Constants.vbCrLf;
                    // The in-memory pet query found nothing, so the database is queried again with
                    // a join of the customer and pet tables.
                    if (petRows.Length == 0)
                    {
                        // ペット情報が無い時は、Customer Join PetでDBから再検索
                        log += "ペット情報が無いのでDBから再検索で最優先ペット検索:開始" + Constants.vbCrLf;
                        petTable = new DataTable();
                        try
                        {
                            var connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
                            try
                            {
                                connection.Open();

                                System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
                                // The customer and pet tables are joined on I_BAR, filtered by the
                                // same pet id and by undeleted pet rows, with the newest rows
                                // first.
                                command.CommandText = string.Format("SELECT * FROM {0} INNER JOIN {1} ON {0}.I_BAR = {1}.I_BAR WHERE {1}.I_PET_ID = '{2}' AND {1}.I_DEL_FLG = '0' ORDER BY {1}.I_DATETIME DESC", global::w.ac.TBL_CUSTDATA, global::w.ac.TBL_PETDATA, petId);
                                // Load reads the whole result before the connection is disposed in
                                // the finally block below.
                                petTable.Load(command.ExecuteReader());
                            }
                            finally
                            {
                                if (connection != null)
                                {
                                    ((IDisposable)connection).Dispose();
                                }
                            }

                            // Customer Join Petの選択結果が見つかった場合、ペット情報の取得
                            if (petTable.Rows.Count > 0)
                            {
                                // The same preference as above is applied to the joined rows:
                                // I_SYU_KBN 0 first, otherwise any row.
                                petRows = petTable.Select("I_SYU_KBN = 0", "I_DATETIME DESC");
                                if (petRows.Length == 0)
                                {
                                    petRows = petTable.Select(null, "I_DATETIME DESC");
                                    if (petRows.Length == 0)
                                    {
                                        // 該当無し
                                        petRows = null;
                                    }
                                }
                            }
                        }
                        catch (Exception)
                        {
                            // A failed re-query is recorded only in the trace and is not rethrown.
                            // petRows then keeps the empty array from the earlier Select, so this
                            // method can return null, an empty array or rows, and callers have to
                            // check for both null and an empty array.
                            log += "エラー:" + Constants.vbCrLf;
                        }
                    }
                    log += ":ペット検索:検索終了" + Constants.vbCrLf;
                }
                else
                {
                    // No customer matched, so there are no pets, and memberCode falls back to the
                    // scanned code.
                    log += "ペット情報無し" + Constants.vbCrLf;
                    petRows = null;
                    memberCode = barcode;
                }
                log += ":顧客検索:検索終了" + Constants.vbCrLf;
                return petRows;
            }
            catch (Exception ex)
            {
                try
                {
                    // The file goes to the parent of the executable's folder. For an executable in
                    // …\App\bin\, the folder is …\App\.
                    var folder = System.IO.Path.GetDirectoryName(System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)) + "\\";
                    // The file name carries the current time, formatted with the pattern returned
                    // by g.kk.adhu(), so each failure writes its own file.
                    var fileName = "エラー 会員連携バーカード" + DateAndTime.Now.ToString((string)global::g.kk.adhu()) + ".txt";
                    var filePath = folder + fileName;
                    // An existing file of the same name is overwritten (append is false), and the
                    // trace is written in Shift-JIS.
                    var writer = new System.IO.StreamWriter(filePath, false, System.Text.Encoding.GetEncoding("Shift-JIS"));
                    try
                    {
                        writer.WriteLine(log);
                        writer.WriteLine("エラー:" + ex.Message);
                    }
                    finally
                    {
                        if (writer != null)
                        {
                            ((IDisposable)writer).Dispose();
                        }
                    }
                    // The message shows the folder and file name of the trace just written. If
                    // writing or showing fails, the inner catch swallows it.
                    MessageBox.Show("処理に失敗しました" + Constants.vbCrLf + "下記ファイルを出力しています" + Constants.vbCrLf + folder + Constants.vbCrLf + "ファイル名：" + fileName + (string)global::g.kk.adhy(), "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                }
                catch (Exception)
                {
                    // 何もしない
                }

                // Any failure returns null. memberCode may already hold a value set before the
                // exception.
                return null;
            }
        }
        #endregion

        #region "メモリ上から会員情報取得"
        /// <summary>
        /// バーコード情報から会員情報を取得
        /// </summary>
        /// <param name="barcode">バーコード(ヘッダトレイラ無し)</param>
        /// <param name="memberCode">該当した会員のバーコード。無し場合はリーダー入力した値が入る</param>
        /// <returns>会員情報or無し</returns>
        private DataRow[] FindFriendByBarcode(string barcode, ref string memberCode)
        {
            // Same guard as in the customer search: the prefix check needs three characters, so
            // shorter codes return null and leave memberCode untouched.
            if (barcode.Length < 3)
            {
                return null;
            }
            var log = "";
            try
            {
                log += Constants.vbCrLf + "--------------------" + Constants.vbCrLf;
                log += ":顧客検索" + Constants.vbCrLf;

                // メモリ上検索
                _friendTable = new DataTable();
                // Every call reloads all undeleted rows of the TBL_FRIEND table into _friendTable.
                // The lookups below run against this copy.
                System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter("SELECT * FROM " + global::w.ac.TBL_FRIEND + " " + Constants.vbCrLf + "WHERE (I_DEL_FLG = '0') " + Constants.vbCrLf + "ORDER BY I_RANK DESC, I_TEL_TIME DESC ", global::w.ac.ConnectionString1);
                try
                {
                    adapter.Fill(_friendTable);
                }
                finally
                {
                    if (adapter != null)
                    {
                        ((IDisposable)adapter).Dispose();
                    }
                }
                log += (string)global::g.kk.adgv();
                // バーコードは10桁か？
                DataRow[] rows = _friendTable.Select(string.Format("I_BAR = '{0}'", barcode.Replace("'", "''")));
                // Exact match first, as in the customer search, but here only I_BAR and I_SUB1_BAR
                // are compared.
                if (rows.Length > 0)
                {
                    log += ":顧客検索:バーコードは10桁" + Constants.vbCrLf;

                    // 会員本人か？
                    string code = barcode;
                    // A binary comparison decides between the member (I_BAR) and I_SUB1_BAR. If
                    // neither is equal, the scanned code itself is kept as memberCode.
                    if (Operators.CompareString(code, Conversions.ToString(rows[0]["I_BAR"]), false) == 0)
                    {
                        log += ":メモリ上検索で顧客検索:顧客本人" + Constants.vbCrLf;
                        memberCode = Conversions.ToString(rows[0]["I_BAR"]);
                    }
                    else if (Operators.CompareString(code, Conversions.ToString(rows[0]["I_SUB1_BAR"]), false) == 0)
                    {
                        log += ":メモリ上検索で顧客検索:顧客のお友達" + Constants.vbCrLf;
                        memberCode = Conversions.ToString(rows[0]["I_SUB1_BAR"]);
                    }
                    else
                    {
                        log += ":メモリ上検索で顧客検索:取得しない" + Constants.vbCrLf;
                        memberCode = barcode;
                    }

                    log += ":メモリ上検索で顧客検索:検索終了" + Constants.vbCrLf;
                }
                else
                {
                    log += ":顧客検索:バーコードは10桁ではない" + Constants.vbCrLf;
                    // 会員コードの10桁の場合の処理 ■□■□■□が会員コード
                    var prefix = barcode.Substring(0, 3); // 最初の3文字を取得
                    // Codes starting with 606, 605 or 610 skip the suffix search. For them the
                    // empty exact-match result stands.
                    if ((Operators.CompareString(prefix, "606", false) != 0 && Operators.CompareString(prefix, "605", false) != 0) && Operators.CompareString(prefix, "610", false) != 0)
                    {
                        // 606,605,610で始まる会員コードではない
                        log += ":メモリ上検索で顧客検索:顧客本人or友達:検索:開始" + Constants.vbCrLf;
                        string part = barcode;
                        // The suffix search drops one leading character per pass while at least
                        // six remain, and stops at the first tail found in I_BAR.
                        while (part.Length >= 6)
                        {
                            log += ":メモリ上検索で顧客検索:顧客本人or友達:for " + Constants.vbCrLf;
                            rows = _friendTable.Select(string.Format("I_BAR = '{0}'", part.Replace("'", "''")));
                            if (rows.Length > 0)
                            {
                                // 登録ＣＤ
                                string partCode = part;

                                // 個人会員のバーコード情報
                                if (Operators.CompareString(partCode, Conversions.ToString(rows[0]["I_BAR"]), false) == 0)
                                {
                                    // 顧客本人
                                    log += ":メモリ上検索で顧客検索:顧客本人or友達:顧客本人" + Constants.vbCrLf;
                                    memberCode = Conversions.ToString(rows[0]["I_BAR"]);
                                }
                                else if (Operators.CompareString(partCode, Conversions.ToString(rows[0]["I_SUB1_BAR"]), false) == 0)
                                {
                                    // 顧客の奥様
                                    log += ":メモリ上検索で顧客検索:顧客本人or友達:顧客の奥様" + Constants.vbCrLf;
                                    memberCode = Conversions.ToString(rows[0]["I_SUB1_BAR"]);
                                }
                                else
                                {
                                    // 指定無し パケクルートの場合は、元のコード(7桁以上)が返る
                                    log += ":メモリ上検索で顧客検索:顧客本人or友達:指定無し" + Constants.vbCrLf;
                                    memberCode = barcode;
                                }

                                // 該当行あり
                                break;
                            }

                            // バーコード桁数 --
                            log += ":メモリ上検索で顧客検索:顧客本人or友達:バーコードを１件ずつずらして検索" + Constants.vbCrLf;
                            part = part.Substring(1);
                        }
                    }
                    else
                    {
                        log += ":メモリ上検索で顧客検索:顧客本人or友達:なし" + Constants.vbCrLf;
                    }
                }
                log += ":顧客検索:検索終了" + Constants.vbCrLf;
                // Any path without a match ends here with null and the scanned code as memberCode.
                // Outside the catch, this method therefore returns either null or a non-empty
                // array, never an empty one.
                if (rows.Length == 0)
                {
                    rows = null;
                    memberCode = barcode;
                }
                log += ":顧客検索:検索終了" + Constants.vbCrLf;
                return rows;
            }
            catch (Exception ex)
            {
                try
                {
                    var folder = System.IO.Path.GetDirectoryName(System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)) + "\\";
                    var fileName = "エラー 会員連携バーカード" + DateAndTime.Now.ToString((string)global::g.kk.adhu()) + ".txt";
                    var filePath = folder + fileName;
                    var writer = new System.IO.StreamWriter(filePath, false, System.Text.Encoding.GetEncoding("Shift-JIS"));
                    try
                    {
                        writer.WriteLine(log);
                        writer.WriteLine("エラー:" + ex.Message);
                    }
                    finally
                    {
                        if (writer != null)
                        {
                            ((IDisposable)writer).Dispose();
                        }
                    }
                    MessageBox.Show("処理に失敗しました" + Constants.vbCrLf + "下記ファイルを出力しています" + Constants.vbCrLf + folder + Constants.vbCrLf + "ファイル名：" + fileName + (string)global::g.kk.adhy(), "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                }
                catch (Exception)
                {
                    // 何もしない
                }

                // On failure the trace file is written as in the customer search, and null is
                // returned.
                return null;
            }
        }
        #endregion

        #region "設定値チェック"
        /// <summary>
        /// Runs the statement built by BuildCallHistoryInsertSql on its own connection.
        /// </summary>
        private void ExecuteSettingSql()
        {
            string sql = BuildCallHistoryInsertSql();
            // An empty string means there is nothing to run. Errors from opening the connection or
            // executing the statement are swallowed, so the caller is never told of them.
            if (Operators.CompareString(sql, "", false) != 0)
            {
                System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
                try
                {
                    connection.Open();
                    System.Data.SqlClient.SqlCommand command = new System.Data.SqlClient.SqlCommand(sql, connection);
                    command.ExecuteNonQuery();
                }
                catch (Exception)
                {
                }
                finally
                {
                    if (connection != null)
                    {
                        ((IDisposable)connection).Dispose();
                    }
                }
            }
        }

        /// <summary>
        /// 互換性の為のチェック  コントロールパネルを実行したことがあるか
        /// </summary>
        private bool HasControlPanelRun(byte[] data)
        {
            // Returns true as soon as any byte equals 3 and stops scanning. An empty array gives
            // false, and a null array throws at the foreach.
            bool found = false;
            foreach (byte value in data)
            {
                if (value == 3)
                {
                    found = true;
                    break;
                }
            }

            return found;
        }
        #endregion

        // Menu: 来店履歴ボタン
        public void btn_calling_history_Click(object sender, EventArgs e)
        {
            // The click is handed on to FormHelpers.ShowCallingHistory together with this form,
            // the sender and the event arguments.
            FormHelpers.ShowCallingHistory(this, sender, e);
        }

        #region "来店履歴画面"
        // 来店履歴画面を閉じた時
        private void OnCallingHistoryClosed(object sender, EventArgs e)
        {
            // The dialog is disposed only if it is not already disposed. The field is cleared so
            // that the next open does not reuse a closed form.
            if (_callingHistoryDialog != null)
            {
                if (!_callingHistoryDialog.IsDisposed)
                {
                    _callingHistoryDialog.Dispose();
                }

                _callingHistoryDialog = null;
            }
        }
        #endregion

        #region "画面左下の日付時刻ラベルを起動、更新開始"
        // 画面左下の日付時刻ラベルを起動、更新開始
        private void StartClock()
        {
            // Stopping and disposing any earlier timer before making a new one stops repeated
            // calls from leaving several timers updating the label.
            if (_clockTimer != null)
            {
                _clockTimer.Stop();
                _clockTimer.Dispose();
                _clockTimer = null;
            }

            // タイマー生成
            _clockTimer = new System.Windows.Forms.Timer();
            // 1000ミリ秒に設定
            _clockTimer.Interval = 1000;
            // イベントを作成
            _clockTimer.Tick += new EventHandler(UpdateClock);
            // とりあえず呼んでおく
            UpdateClock(null, null);
            // スタート
            _clockTimer.Start();
        }

        // 秒更新
        private void UpdateClock(object sender, EventArgs e)
        {
            // The label shows minutes only, but it is refreshed every second, so it changes within
            // a second of the minute turning over.
            lbl_clock.Text = DateAndTime.Now.ToString("MM.dd.yyyy HH:mm");
            // Update repaints the label immediately instead of waiting for the next paint message.
            lbl_clock.Update();
        }
        #endregion

        #region "txt→DB登録"
        // 台帳データをサーバーSQLに登録する
        private void ImportToDatabase()
        {
            // Stage one shares one connection and command: table creation first, then O and wQ in
            // that order. A failure there is reported and ends the import.
            try
            {
                System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
                try
                {
                    // After EnsureTables, the connection stays in whichever database the last USE
                    // it issued selected, and O and wQ then run with that selection.
                    connection.Open();
                    System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
                    EnsureTables(command);
                    O(command);
                    wQ(command);
                }
                finally
                {
                    if (connection != null)
                    {
                        ((IDisposable)connection).Dispose();
                    }
                }
            }
            catch (Exception ex)
            {
                // This is the only stage whose failure stops the later stages: the method returns
                // after the message.
                MessageBox.Show("台帳データ更新(サーバー関連)処理に失敗しました。" + Constants.vbCrLf + ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            // Each of the next three stages has its own try, and its failure is swallowed without
            // a message, so later stages still run.
            try
            {
                RestorePcKarteDatabase();
            }
            catch (Exception)
            {
            }
            try
            {
                // j() runs only when ClinicSettings.xks() returns true.
                if (global::w.ClinicSettings.xks())
                {
                    global::w.EtcFunction.j();
                }
            }
            catch (Exception)
            {
            }
            try
            {
                ImportWorkbookToDatabase();
            }
            catch (Exception)
            {
            }
            // The last stage opens a fresh connection for L. Its failure is reported with its own
            // message but does not rethrow.
            try
            {
                System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
                try
                {
                    connection.Open();
                    System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
                    L(command);
                }
                finally
                {
                    if (connection != null)
                    {
                        ((IDisposable)connection).Dispose();
                    }
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show("JDワクチンマスタテーブル取込処理に失敗しました。" + Constants.vbCrLf + ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        /// <summary>
        /// The common tables are ensured before the extended ones. Each method issues its own USE
        /// before listing tables, so the order also decides which database the connection ends up
        /// in.
        /// </summary>
        private void EnsureTables(System.Data.SqlClient.SqlCommand command)
        {
            EnsureCommonTables(command);
            EnsureExtendedTables(command);
        }

        // 一般テーブル
        private void EnsureCommonTables(System.Data.SqlClient.SqlCommand command)
        {
            // Names of the tables that already exist in the database selected below. The creation
            // step is decided from this list.
            List<string> tables = new List<string>();

            // 既存テーブル一覧を取得
            try
            {
                // USE switches the connection's current database. The Create methods below run on
                // the same command, so they work in that database unless they issue their own USE.
                command.CommandText = " USE " + global::w.ac.d + Constants.vbCrLf;
                command.ExecuteNonQuery();
                command.CommandText = "SELECT TABLE_NAME FROM information_schema.tables";
                System.Data.SqlClient.SqlDataReader reader = command.ExecuteReader();
                try
                {
                    while (reader.Read())
                    {
                        tables.Add(Conversions.ToString(reader["TABLE_NAME"]));
                    }
                    // The reader is closed before the same command and connection run the CREATE
                    // statements below.
                    reader.Close();
                }
                finally
                {
                    if (reader != null)
                    {
                        ((IDisposable)reader).Dispose();
                    }
                }
            }
            catch (Exception ex)
            {
                // Any failure is rethrown as a plain Exception carrying only the message, which
                // ImportToDatabase then shows to the user.
                throw new Exception(ex.Message);
            }

            // テーブルがまだ作成されていない場合は作成する
            if (!tables.Contains(global::w.ac.O)) CreatePetTypeSectTable(command);
            if (!tables.Contains(global::w.ac.n)) CreateMfeeTable(command);
            if (!tables.Contains(global::w.ac.k)) CreateMfileTables(command);
            if (!tables.Contains(global::w.ac.C)) CreateKartTable(command);
            if (!tables.Contains(global::w.ac.ob)) CreateMstservTable(command);
            if (!tables.Contains(global::w.ac.i)) CreateIdxTable(command);
            if (!tables.Contains(global::w.ac.l)) CreateTaxsTable(command);
            if (!tables.Contains(global::w.ac.u)) CreateReserveTable(command);
            string tableName = "";
            if (!tables.Contains(global::w.ac.m)) CreateKindTable(command);
            if (!tables.Contains(global::w.ac.P)) CreatePriceTable(command);
            tableName = global::w.ac.wa;
            if (!tables.Contains(tableName)) CreatePersonTable(command);
            tableName = global::w.ac.ww;
            if (!tables.Contains(tableName)) rmy(command);
        }

        private void EnsureExtendedTables(System.Data.SqlClient.SqlCommand command)
        {
            // テーブル一覧を取得
            List<string> tables = new List<string>();
            try
            {
                // The extended tables are listed in the database named by w.ac.y, which differs
                // from the one used for the common tables.
                command.CommandText = " USE " + global::w.ac.y + Constants.vbCrLf;
                command.ExecuteNonQuery();
                command.CommandText = "SELECT TABLE_NAME FROM information_schema.tables";
                System.Data.SqlClient.SqlDataReader reader = command.ExecuteReader();
                try
                {
                    while (reader.Read())
                    {
                        tables.Add(Conversions.ToString(reader["TABLE_NAME"]));
                    }
                    reader.Close();
                }
                finally
                {
                    if (reader != null)
                    {
                        ((IDisposable)reader).Dispose();
                    }
                }
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }

            // テーブルがまだ作成されていない場合は作成する
            if (!tables.Contains("TXKRN210CHARGECODE")) CreateChargeCodeTable(command);
            if (!tables.Contains(global::w.ac.we)) CreateTableTable(command);
            string tableName = "";
            tableName = global::w.ac.wy;
            if (!tables.Contains(tableName)) CreatePassbookTable(command);
            tableName = global::w.ac.w1;
            if (!tables.Contains(tableName)) CreateSr7renpaTable(command);
            tableName = global::w.ac.wt;
            if (!tables.Contains(tableName)) CreateTlogTable(command);
            tableName = global::w.ac.wM;
            if (!tables.Contains(tableName)) CreateTimsTable(command);
            tableName = global::w.ac.wE;
            if (!tables.Contains(tableName)) CreateSysmTable(command);
            tableName = global::w.ac.wS;
            if (!tables.Contains(tableName)) CreateDeptTable(command);
            tableName = global::w.ac.w2;
            if (!tables.Contains(tableName)) CreateSysTable(command);
            tableName = global::w.ac.wX;
            if (!tables.Contains(tableName)) CreateOwnerNoTable(command);
            tableName = global::w.ac.wN;
            if (!tables.Contains(tableName)) CreateKaikeiKbnTable(command);
            tableName = global::w.ac.wA;
            if (!tables.Contains(tableName)) CreateOpeKbnTable(command);
            tableName = global::w.ac.wj;
            if (!tables.Contains(tableName)) CreateInOutKbnTable(command);
            tableName = global::w.ac.wJ;
            if (!tables.Contains(tableName)) J(command);
            tableName = global::w.ac.wV;
            if (!tables.Contains(tableName)) V(command);
            tableName = global::w.ac.wD;
            if (!tables.Contains(tableName)) D(command);
        }

        /// <summary>
        /// Switches the connection to the database named by w.ac.nr and reads its table names into
        /// a local list. A failure is rethrown with only its message.
        /// </summary>
        private void ListOutputTables(System.Data.SqlClient.SqlCommand command)
        {
            // テーブル一覧を取得
            List<string> tables = new List<string>();
            try
            {
                command.CommandText = " USE " + global::w.ac.nr + Constants.vbCrLf;
                command.ExecuteNonQuery();
                command.CommandText = "SELECT TABLE_NAME FROM information_schema.tables";
                System.Data.SqlClient.SqlDataReader reader = command.ExecuteReader();
                try
                {
                    while (reader.Read())
                    {
                        tables.Add(Conversions.ToString(reader["TABLE_NAME"]));
                    }
                    reader.Close();
                }
                finally
                {
                    if (reader != null)
                    {
                        ((IDisposable)reader).Dispose();
                    }
                }
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }
        }

        #region "作成処理"
        // 手順失敗時CD
        private void CreateChargeCodeTable(System.Data.SqlClient.SqlCommand command)
        {
            // テーブル＋インデックス作成
            try
            {
                // Selects the database named by w.ac.y before creating the table, so the table
                // goes there no matter which database the connection was using before.
                command.CommandText = " USE " + global::w.ac.y + Constants.vbCrLf;
                command.ExecuteNonQuery();

                System.Text.StringBuilder sql = new System.Text.StringBuilder();
                // Creates the table named by w.ac.wh with six columns. KRN210_CHARGE is a
                // whole-number decimal of up to seven digits, and KRN210_DATE is an
                // eight-character string.
                sql.Append(" create table " + global::w.ac.wh); // テーブル名
                sql.Append("(");
                sql.Append("KRN210_CHARGE_ID_HBT char(4), "); // 手順失敗時Cd
                sql.Append("KRN210_METHOD varchar(3), "); // 確認方法種別(名称)
                sql.Append("KRN210_CHARGE decimal(7,0), "); // 金額（計）
                sql.Append("KRN210_DATE varchar(8), "); // 取込日時
                sql.Append("DEL_FLG char(1), "); // 削除フラグ
                sql.Append("STAFF_MEMO varchar(30) "); // 登録担当者
                sql.Append(")");
                command.CommandText = sql.ToString();
                command.ExecuteNonQuery();

                sql.Clear();
                // The nonclustered index on KRN210_CHARGE_ID_HBT is created in a second statement.
                // If only this statement fails, the table remains without the index and the error
                // still propagates.
                sql.Append("CREATE NONCLUSTERED INDEX KRN210CHARGE_INDEX ON " + global::w.ac.wh);
                sql.Append("(KRN210_CHARGE_ID_HBT) WITH (ONLINE = OFF");
                sql.Append(")");
                command.CommandText = sql.ToString();
                command.ExecuteNonQuery();
            }
            catch (Exception ex)
            {
                // Rethrowing with only the message hands the error to ImportToDatabase, which
                // shows it and stops the first stage.
                throw new Exception(ex.Message);
            }
        }
        #endregion

        #endregion
    }
}
