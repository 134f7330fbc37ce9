/*
 * Loads one pet's treatment-department, item-list and exam records from SQL tables into the form's
 * DataTables. It writes the newest consult day of several of these lists back onto the pet's row
 * in the pet data table. It also reacts when a date-selection form closes by opening the matching
 * add dialog. The write-back methods share one pattern: they read rows sorted by consult_day
 * descending and take the first row, or the fallback text "初回の登録" when there are none. They then
 * run a parameterised UPDATE keyed on CurrentKarte.w that also stamps rec_recdate with today's
 * date. The two owner-draw handlers let the grid draw a cell normally and then overlay a button
 * when that row's flag columns allow it.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Data.SqlClient;
using System.Text;
using System.Windows.Forms;
using Notice = w.EtcFunction;

namespace EvviZo
{
    /// <summary>診療履歴一覧</summary>
    public partial class FormConsultHistory
    {

        /// <summary>日付の選択肢を表示する。</summary>
        private FormSelectConsultDay frm_selectday_ky { get; set; }
        private DropDownSelectDate frm_item_ky { get; set; }

        /// <summary>新しい診療科の追加</summary>
        /// <remarks>日付の選択用のフォームが閉じられた時に呼ばれます。</remarks>
        private void FormClosed_add_NewNomi(object sender, FormClosedEventArgs e)
        {
            // The handler reads frm_selectday_nomi, not the sender, so that field must hold the
            // date form whose closing raised this event. is_ok and selected_day are copied into
            // locals before Dispose, so later steps do not touch the disposed form.
            var fm = this.frm_selectday_nomi;
            var is_ok = fm.is_ok;
            var selected_day = fm.selected_day;
            fm.Dispose();

            // A cancelled date selection ends here with nothing added.
            if (is_ok)
            {
                // CheckSelectedDate is the only validation of the chosen day; when it returns
                // false the method ends silently.
                if (this.CheckSelectedDate(selected_day))
                {

                    // An existing record for the same day does not block adding. It only asks for
                    // confirmation, and the default button is Button2 (No), so pressing Enter
                    // cancels.
                    if (this.isExistNomi(selected_day))
                    {
                        if (MessageBox.Show("既に、同じ診療日の診療科が作成されています。新しく項目を作ろうとしていませんか？" + Constants.vbCrLf + Constants.vbCrLf + "追加しますか？", "診療科の新規追加の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
                            return;
                    }


                    // The closing handler is attached before ShowDialog so it runs while the
                    // dialog is closing. ShowDialog blocks this method until then.
                    var frm_nomi = new DialogNomiAddEdit(CurrentKarte, selected_day, false);
                    frm_nomi.FormClosing += FormClosed_selectedDayNomi;

                    // フォームは非モーダルでなく、モーダルで表示する
                    frm_nomi.ShowDialog(this);
                }

            }
        }

        /// <summary>最新の診療科の記録をペット情報に反映する</summary>
        private void LoadNomiList()
        {
            // Despite its name, this fills no grid. It reads every TBL_NOMI row for the current
            // pet, newest consult_day first, and copies work_date, consult_day and week from the
            // top row onto the pet data row.
            string query;
            query = "SELECT ";
            query += " * ";
            query += " FROM ";
            query += World.TBL_NOMI;
            query += " WHERE ";
            query += " gairai_id = " + Conversions.ToString(CurrentKarte.w) + " " ;
            query += " ORDER BY ";
            query += "consult_day DESC ";

            var adapter = new SqlDataAdapter(query, World.ConnectionString);
            var dataset = new DataTable();
            adapter.Fill(dataset);

            string work_date = "";
            string consult_date = "";
            string work_week = "";


            // Only row 0 is used. With three rows for the pet, the one that sorts first by
            // consult_day DESC supplies all three values and the other two are ignored.
            if (dataset.Rows.Count > 0)
            {
                var dataSetRow = dataset.Rows[0];
                work_date = Conversions.ToString(dataSetRow["work_date"]);
                consult_date = Conversions.ToString(dataSetRow["consult_day"]);
                work_week = Conversions.ToString(dataSetRow["week"]);
            }
            else
            {
                // default values
                work_date = "初回の登録";
                consult_date = "";
                work_week = "";
            }

            // This connection is not in a using block; the finally below closes it whether the
            // UPDATE succeeds or throws.
            var cn = new SqlConnection(World.ConnectionString);

            try
            {
                var cm = cn.CreateCommand();

                query = "";
                query += "UPDATE " + World.TBL_PETDATA;
                query += " SET device_date = @work_date ";
                query += " , consult_week = @work_week ";
                query += " , consult_day = @consult_date ";
                // rec_recdate is written as text in "yyyy/M/d" form without zero padding, so the
                // fifth of March ends in "/3/5".
                query += " , rec_recdate = '" + DateAndTime.Now.ToString("yyyy/M/d") + "' ";
                query += " WHERE gairai_id = " + Conversions.ToString(CurrentKarte.w) + " ";

                cn.Open();

                cm.CommandText = query;
                // The ?? "" keeps each parameter value non-null, because AddWithValue with a null
                // value sends no value and the command fails.
                cm.Parameters.AddWithValue("@work_date", work_date ?? "");
                cm.Parameters.AddWithValue("@work_week", work_week ?? "");
                cm.Parameters.AddWithValue("@consult_date", consult_date ?? "");
                // If Open or ExecuteNonQuery throws, the catch below absorbs it and the pet row
                // keeps its previous values.
                cm.ExecuteNonQuery();
            }
            catch (Exception)
            {
            }
            finally
            {
                cn.Close();
            }
        }

        /// <summary>
        /// Empty handler; raising the event it is wired to changes nothing.
        /// </summary>
        private void NoAction_Event(object sender, EventArgs e)
        {
        }

        /// <summary>ペットの診療科の件数を取得する</summary>
        private int GetNomiCount(int pet_id)
        {
            // cnt starts at 0 and is only replaced on success, so a return of 0 means either no
            // rows for pet_id or a failed query.
            var cnt = 0;
            using (var cn = new SqlConnection(World.ConnectionString))
            {
                string query;
                query = "SELECT COUNT(*) FROM ";
                query += World.TBL_NOMI;
                query += " WHERE gairai_id = " + Conversions.ToString(pet_id) + " ";
                var cm = new SqlCommand(query, cn);
                try
                {
                    cn.Open();
                    // COUNT(*) comes back from ExecuteScalar as an object and is converted to int
                    // here.
                    cnt = Conversions.ToInteger(cm.ExecuteScalar());
                }
                catch (Exception)
                {
                }
                finally
                {
                    cn.Close();
                }
            }
            return cnt;
        }

        #region 項目別一覧
        /// <summary>
        /// Fills KyokenTable with item rows joined to TBL_CONSULT_HISTORY on both gairai_id and
        /// consult_day. Item rows with no history row for the same day are left out, and SELECT *
        /// brings columns from both tables.
        /// </summary>
        private void LoadKyokenList()
        {
            KyokenTable.Clear();
            try
            {
                string query;
                query = "SELECT ";
                query += "* ";
                query += "FROM ";
                query += World.TBL_KYOKEN;
                query += " AS k INNER JOIN " + World.TBL_CONSULT_HISTORY;
                query += " AS h ON k.gairai_id = h.gairai_id AND k.consult_day = h.consult_day ";
                query += " WHERE k.gairai_id = " + Conversions.ToString(CurrentKarte.w) + " ";
                query += " ORDER BY k.consult_day DESC ";
                var adapter = new SqlDataAdapter(query, World.ConnectionString);
                // KyokenTable was cleared first, so on error the grid stays empty rather than showing the
                // previous pet's rows.
                adapter.Fill(KyokenTable);
            }
            catch (Exception ex)
            {
                // On failure the error text is shown and the table stays empty.
                MessageBox.Show(ex.Message);
            }
        }
        #endregion

        /// <summary>
        /// Empty handler; raising the event it is wired to changes nothing.
        /// </summary>
        private void NoAction_Event2(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// Empty key handler; key presses routed here have no effect.
        /// </summary>
        private void NoAction_KeyDown(object sender, KeyEventArgs e)
        {
        }

        /// <summary>
        /// Has no body; the argument is ignored.
        /// </summary>
        private void ReservedAction(int value)
        {
        }

        /// <summary>最新の項目別一覧の診療日をペット情報に反映する</summary>
        private void UpdatePetDataFromKyoken()
        {
            // Reads TBL_KYOKEN alone, without the history join used by LoadKyokenList, and takes
            // the consult_day of the newest row as the pet's kyoken_day.
            string query;
            query = "SELECT ";
            query += "* ";
            query += "FROM ";
            query += World.TBL_KYOKEN;
            query += " WHERE gairai_id = " + Conversions.ToString(CurrentKarte.w) + " ";
            query += " ORDER BY consult_day DESC ";
            var adapter = new SqlDataAdapter(query, World.ConnectionString);
            var dt_helper = new DataTable();
            adapter.Fill(dt_helper);

            string kyoken_day = "";
            if (dt_helper.Rows.Count > 0)
            {
                kyoken_day = Conversions.ToString(dt_helper.Rows[0]["consult_day"]);
            }
            else
            {
                // With no item rows, kyoken_day becomes the fallback text instead of an empty
                // value.
                kyoken_day = "初回の登録";
            }

            var cn = new SqlConnection(World.ConnectionString);

            try
            {
                var cm = cn.CreateCommand();

                query = "";
                query += "UPDATE " + World.TBL_PETDATA;
                query += " SET kyoken_day = @kyoken_day ";
                query += " , rec_recdate = '" + DateAndTime.Now.ToString("yyyy/M/d") + "' ";
                query += " WHERE gairai_id = " + Conversions.ToString(CurrentKarte.w) + " ";

                cn.Open();

                cm.CommandText = query;
                cm.Parameters.AddWithValue("@kyoken_day", kyoken_day ?? "");
                cm.ExecuteNonQuery();
            }
            catch (Exception)
            {
            }
            finally
            {
                cn.Close();
            }
        }

        /// <summary>最新の項目別一覧の診療日と、指定の内容をペット情報に反映する</summary>
        private void UpdatePetDataFromKyoken(string item1, string item2, string item3)
        {
            // Works like the parameterless overload but also writes the three given values into
            // kyoken_item1 to kyoken_item3; a null item is stored as "".
            string query;
            query = "SELECT ";
            query += "* ";
            query += "FROM ";
            query += World.TBL_KYOKEN;
            query += " WHERE gairai_id = " + Conversions.ToString(CurrentKarte.w) + " ";
            query += " ORDER BY consult_day DESC ";
            var adapter = new SqlDataAdapter(query, World.ConnectionString);
            var dt_helper = new DataTable();
            adapter.Fill(dt_helper);

            string kyoken_day = "";
            if (dt_helper.Rows.Count > 0)
            {
                kyoken_day = Conversions.ToString(dt_helper.Rows[0]["consult_day"]);
            }
            else
            {
                kyoken_day = "初回の登録";
            }

            // The UPDATE text matches the parameterless overload plus the three item columns; only
            // the row for the current pet is changed.
            StringBuilder msg_query = new StringBuilder();
            msg_query.Append("UPDATE " + World.TBL_PETDATA);
            msg_query.Append(" SET kyoken_day = @kyoken_day ");
            msg_query.Append(" , rec_recdate = '" + DateAndTime.Now.ToString("yyyy/M/d") + "' ");
            msg_query.Append(" , kyoken_item1 = @item1 ");
            msg_query.Append(" , kyoken_item2 = @item2 ");
            msg_query.Append(" , kyoken_item3 = @item3 ");
            msg_query.Append(" WHERE gairai_id = " + Conversions.ToString(CurrentKarte.w));
            msg_query.Append(" ");

            // The using block disposes the connection, so no explicit Close is needed. An
            // exception from Open or Execute is caught and the row stays as it was.
            using (var cn = new SqlConnection(World.ConnectionString))
            {
                try
                {
                    cn.Open();
                    var cm = cn.CreateCommand();
                    cm.CommandText = msg_query.ToString();
                    cm.Parameters.AddWithValue("@kyoken_day", kyoken_day ?? "");
                    cm.Parameters.AddWithValue("@item1", item1 ?? "");
                    cm.Parameters.AddWithValue("@item2", item2 ?? "");
                    cm.Parameters.AddWithValue("@item3", item3 ?? "");
                    cm.ExecuteNonQuery();
                }
                catch (Exception)
                {
                }
            }
        }

        /// <summary>項目別一覧の削除・編集ボタンの描画</summary>
        private void KyokenGrid_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
        {
            // The cell is drawn normally first so a button is painted over its content. e.Handled
            // is set at the end so the grid does not draw the cell a second time.
            e.DrawCell();
            // Row 0 is the header and is skipped. The Rows.Count check avoids indexing into an
            // empty table.
            if (e.Row != 0 && KyokenTable != null && KyokenTable.Rows.Count > 0)
            {
                try
                {
                    // Grid row 0 is the header, so grid row N maps to data row N - 1 of KyokenTable; this
                    // assumes exactly one fixed row.
                    var row = KyokenTable.Rows[e.Row - 1];
                    // A button appears only in DeleteColumn when the row's 削除可 flag is true, or in
                    // EditColumn when 編集可 is true; other cells keep the plain drawing.
                    if ((e.Col == DeleteColumn && Conversions.ToBoolean(row["削除可"]))
                        || (e.Col == EditColumn && Conversions.ToBoolean(row["編集可"])))
                    {
                        this.DrawButtonCell(e);
                    }
                }
                catch (Exception)
                {
                }
            }
            e.Handled = true;
        }

        /// <summary>診療日の選択後に、検査の追加ウインドウを表示する</summary>
        private void FormClosed_Chushi_AdviceSave(object sender, FormClosedEventArgs e)
        {
            // The sender is the date-selection form. Its Tag carries a key such as "fila_exam"
            // that chooses which exam dialog follows.
            FormSelectConsultDay fm;
            fm = (FormSelectConsultDay)sender;

            // 指示機能から呼ばれたものに対しての応答をする
            var tag_pass = Conversions.ToString(fm.Tag);
            // The display name is used only in the duplicate message for filaria and neko exams.
            var diagnosis = GetDiagnosisNameFromPassKey(tag_pass);
            // どの表に対する処理か保持する
            var devogrid = getCurrentActiveGridView(tag_pass);


            // The result is copied out before the form is disposed and the reference cleared.
            var is_ok = fm.is_ok;
            var selected_day = fm.selected_day;
            fm.Dispose();
            fm = null;

            if (!is_ok)
                return;

            // An invalid date ends the flow before any duplicate check or dialog.
            if (CheckSelectedDate(selected_day) == false)
                return;

            // フィラリア検査とニャーニャー検査が対象
            string cs;
            cs = tag_pass;
            // For filaria and neko exams a second record on the same day is refused outright,
            // unlike urine and stool exams, which only ask. CompareString with false compares
            // case-sensitively.
            if (Operators.CompareString(cs, "fila_exam", false) == 0 
                || Operators.CompareString(cs, "neko_exam", false) == 0 )
            {
                // 登録済みかを判断する
                if (this.CheckIsConsultDate(tag_pass, selected_day))
                {
                    // After the message, the loop moves the grid's current row to the entry for
                    // that day so the user can find it.
                    MessageBox.Show(selected_day + " の " + diagnosis + "は既に登録があります。" + Environment.NewLine + Environment.NewLine + "診療科の一覧表から、対象を確認してください。" , diagnosis + "の取消", MessageBoxButtons.OK, MessageBoxIcon.Information);
                    int ii;
                    int loopTo = devogrid.Rows.Count - 1;
                    // The loop starts at 1 to skip the header row and does not stop at a match, so
                    // if several rows share the day the last one becomes current.
                    for (ii = 1; ii <= loopTo; ii++)
                    {
                        if (devogrid.Rows[ii]["診療日"].Equals(selected_day))
                        {
                            devogrid.Row = ii;
                        }
                    }

                    return;
                }
            }
            else if (Operators.CompareString(cs, "nyo_exam", false) == 0)
            {
                if (this.CheckIsConsultDate(tag_pass, selected_day))
                {
                    if (MessageBox.Show("同じ診療日の尿検査は既に登録があります。" + Environment.NewLine + Environment.NewLine + "追加しますか？", "尿検査の重複確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
                        return;
                }
            }
            else if (Operators.CompareString(cs, "ben_exam", false) == 0)
            {
                if (this.CheckIsConsultDate(tag_pass, selected_day))
                {
                    if (MessageBox.Show("同じ診療日の便検査は既に登録があります。" + Environment.NewLine + Environment.NewLine + "追加しますか？", "便検査の重複確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
                        return;
                }
            }

            // The second chain opens the dialog for the key. A key not listed here opens nothing,
            // though the date checks have already run.
            if (Operators.CompareString(cs, "fila_exam", false) == 0)
            {
                // The filaria dialog is created in a using block and disposed as soon as
                // ShowDialog returns.
                using (var frm_fila = new DialogFilariaExamAdd(CurrentKarte.w, selected_day))
                {
                    frm_fila.FormClosing += FormClosing_FilariaExamAdd;
                    frm_fila.ShowDialog(this);
                }
            }
            else if (Operators.CompareString(cs, "neko_exam", false) == 0)
            {
                // The neko and stool dialogs are kept in form fields and shown without an owner,
                // unlike the filaria, urine and item dialogs.
                frm_neko_exam_add = new DialogNekoExamAdd(CurrentKarte.w, selected_day);
                frm_neko_exam_add.FormClosing += NekoExamAdd_FormClosing;
                frm_neko_exam_add.ShowDialog();
            }
            else if (Operators.CompareString(cs, "nyo_exam", false) == 0)
            {
                var frm_nyo = new DialogNyoExamAddEdit(selected_day, NyoExamItems);
                frm_nyo.FormClosing += FormClosing_NyoExamAdd;
                frm_nyo.ShowDialog(this);
            }
            else if (Operators.CompareString(cs, "ben_exam", false) == 0)
            {
                frm_ben_exam_add = new DialogBenExamAddEdit(selected_day);
                frm_ben_exam_add.FormClosing += DialogBenExamAddEdit_Closing;
                frm_ben_exam_add.ShowDialog();
            }
            else if (Operators.CompareString(cs, "kensa_exam", false) == 0)
            {
                frm_kensa_addedit = new DialogKensaAddEdit(selected_day, CurrentKarte);
                frm_kensa_addedit.FormClosing += frm_kensa_addedit_FormClosing;
                frm_kensa_addedit.ShowDialog(this);
                // Because ShowDialog is modal, is_registered is read only after the dialog and its
                // FormClosing handler have finished.
                if (frm_kensa_addedit.is_registered)
                {
                    Notice.ShowNotice("項目別検査を登録しました。");
                }
            }
        }

        /// <summary>
        /// Maps a pass key to the label shown in messages; "fila_exam" maps to "内科". Any unknown
        /// key, including null, gives "".
        /// </summary>
        private string GetDiagnosisNameFromPassKey(string pass_key)
        {
            string pure_word;

            string cs;
            cs = pass_key;
            if (Operators.CompareString(cs, "fila_exam", false) == 0)
            {
                pure_word = "内科";
            }
            else if (Operators.CompareString(cs, "neko_exam", false) == 0)
            {
                pure_word = "ニャーニャー検査";
            }
            else if (Operators.CompareString(cs, "nyo_exam", false) == 0)
            {
                pure_word = "尿検査";
            }
            else if (Operators.CompareString(cs, "ben_exam", false) == 0)
            {
                pure_word = "便検査";
            }
            else if (Operators.CompareString(cs, "kensa_exam", false) == 0)
            {
                pure_word = "項目別検査";
            }
            else
            {
                pure_word = "";
            }

            return pure_word;
        }

        /// <summary>指定した診療日の処置の件数を取得する</summary>
        public int GetConsultItemCount(string consult_date, int pet_id)
        {
            // Counts the non-null 本日の処置 values for one pet and one consult day. SQL COUNT on a
            // column skips NULLs, so three rows with one NULL give 2.
            var cnt = 0;
            var cn = new SqlConnection(World.ConnectionString);
            string query;
            SqlCommand cm;
            try
            {

                query = "";
                query = "SELECT count(" + World.TBL_KYOKEN + ".本日の処置) AS c1" ;
                query = query + " FROM " + World.TBL_KYOKEN ;
                query = query + " WHERE ";
                query = query + " " + World.TBL_KYOKEN + ".gairai_id = " + Conversions.ToString(pet_id) + " ";
                query = query + " AND ";
                query = query + " " + World.TBL_KYOKEN + ".consult_day = @consult_date " ;

                cn.Open();
                cm = new SqlCommand(query, cn);
                cm.Parameters.AddWithValue("@consult_date", consult_date ?? "");
                cnt = Conversions.ToInteger(cm.ExecuteScalar());
            }
            catch (Exception)
            {
                // Any failure, including a failed Open, is reported as a count of 0.
                cnt = 0;
            }
            finally
            {
                cn.Close();
            }
            return cnt;
        }

        /// <summary>フィラリア検査の一覧</summary>
        private void LoadFilariaList()
        {
            // Selects h.consult_day plus every filaria column for the current pet, newest first.
            // Only exams that have a history row for the same day appear.
            FilaExamTable.Clear();
            try
            {
                string query;
                query = "SELECT h.consult_day , f.* ";
                query += " FROM " + World.TBL_CONSULT_HISTORY;
                query += " AS h INNER JOIN " + World.TBL_FILA_EXAM;
                query += " AS f ON h.gairai_id = f.gairai_id AND h.consult_day = f.consult_day ";
                query += " WHERE h.gairai_id = " + Conversions.ToString(CurrentKarte.w) + " ";
                query += " ORDER BY h.consult_day DESC ";
                var adapter = new SqlDataAdapter(query, World.ConnectionString);
                adapter.Fill(FilaExamTable);
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// The reload button calls LoadFilariaHistory, not LoadFilariaList.
        /// </summary>
        private void FilariaReload_Click(object sender, EventArgs e)
        {
            LoadFilariaHistory();
        }

        /// <summary>
        /// Has no body; the argument is ignored.
        /// </summary>
        private void ReservedAction2(int value)
        {
        }

        /// <summary>最新のフィラリア検査の診療日をペット情報に反映する</summary>
        private void UpdatePetDataFromFilaria()
        {
            // Unlike the item-list version, the day is taken through the history join, so only
            // filaria exams with a matching history row count. One try covers both the read and
            // the UPDATE, so a failed read skips the write.
            try
            {
                var dt_helper = new DataTable();
                string query;
                query = "SELECT ";
                query += "* ";
                query += "FROM ";
                query += World.TBL_CONSULT_HISTORY;
                query += " AS h INNER JOIN " + World.TBL_FILA_EXAM;
                query += " AS f ON h.gairai_id = f.gairai_id AND h.consult_day = f.consult_day ";
                query += " WHERE h.gairai_id = " + Conversions.ToString(CurrentKarte.w);
                query += " ORDER BY h.consult_day DESC ";
                using (var adapter = new SqlDataAdapter(query, World.ConnectionString))
                {
                    adapter.Fill(dt_helper);
                }

                string fila_day = "";
                if (dt_helper.Rows.Count > 0)
                {
                    fila_day = Conversions.ToString(dt_helper.Rows[0]["consult_day"]);
                }
                else
                {
                    // With no joined rows, fila_day is set to the fallback text.
                    fila_day = "初回の登録";
                }

                query = "";
                query += "UPDATE " + World.TBL_PETDATA;
                query += " SET fila_day = @fila_day ";
                query += " , rec_recdate = '" + DateAndTime.Now.ToString("yyyy/M/d") + "' ";
                query += " WHERE gairai_id = " + Conversions.ToString(CurrentKarte.w) + " ";

                using (var cn = new SqlConnection(World.ConnectionString))
                {
                    cn.Open();
                    var cm = cn.CreateCommand();
                    cm.CommandText = query;
                    cm.Parameters.AddWithValue("@fila_day", fila_day ?? "");
                    cm.ExecuteNonQuery();
                }
            }
            catch (Exception)
            {
            }
        }

        /// <summary>検査一覧の登録済みの項目のボタンの描画</summary>
        private void ExamGrid_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
        {
            // One handler serves any exam grid that has the 削除済, 検査1 to 検査3 and 検査1_有 to 検査3_有
            // columns; the grid is taken from sender.
            e.DrawCell();
            var grid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
            // Fixed header rows keep the default drawing and get no button.
            if (e.Row < grid.Rows.Fixed)
            {
                e.Handled = true;
                return;
            }

            try
            {
                // Rows flagged 削除済 get no buttons. For other rows a 検査n column shows a button only
                // when its 検査n_有 flag is true.
                if (!Conversions.ToBoolean(grid[e.Row, grid.Cols["削除済"].Index]))
                {
                    int col = e.Col;
                    if (col == grid.Cols["検査1"].Index)
                    {
                        if (Conversions.ToBoolean(grid[e.Row, grid.Cols["検査1_有"].Index]))
                        {
                            this.DrawButtonCell(e);
                        }
                    }
                    else if (col == grid.Cols["検査2"].Index)
                    {
                        if (Conversions.ToBoolean(grid[e.Row, grid.Cols["検査2_有"].Index]))
                        {
                            this.DrawButtonCell(e);
                        }
                    }
                    else if (col == grid.Cols["検査3"].Index && Conversions.ToBoolean(grid[e.Row, grid.Cols["検査3_有"].Index]))
                    {
                        this.DrawButtonCell(e);
                    }
                }
            }
            catch (Exception)
            {
            }
            e.Handled = true;
        }

        /// <summary>ニャーニャー検査の一覧</summary>
        private void LoadNekoList()
        {
            // Loads neko exams joined to history on gairai_id and consult_day, newest first, and
            // shows the error text on failure.
            NekoExamTable.Clear();
            try
            {
                string query;
                query = "SELECT ";
                query += "* ";
                query += "FROM ";
                query += World.TBL_NEKO_EXAM;
                query += " AS n INNER JOIN " + World.TBL_CONSULT_HISTORY;
                query += " AS h ON n.gairai_id = h.gairai_id AND n.consult_day = h.consult_day ";
                query += " WHERE n.gairai_id = " + Conversions.ToString(CurrentKarte.w) + " ";
                query += " ORDER BY n.consult_day DESC ";
                var adapter = new SqlDataAdapter(query, World.ConnectionString);
                adapter.Fill(NekoExamTable);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
            }
        }

        /// <summary>尿検査の一覧</summary>
        private void LoadNyoList()
        {
            // Loads urine exams joined to history the same way. A failure shows a titled warning
            // and leaves the table empty.
            NyoExamTable.Clear();
            try
            {
                string query;
                query = "SELECT ";
                query += "* ";
                query += "FROM ";
                query += World.TBL_CONSULT_HISTORY;
                query += " AS h INNER JOIN " + World.TBL_NYO_EXAM;
                query += " AS y ON h.gairai_id = y.gairai_id AND h.consult_day = y.consult_day ";
                query += " WHERE h.gairai_id = " + Conversions.ToString(CurrentKarte.w) + " ";
                query += " ORDER BY h.consult_day DESC ";
                var adapter = new SqlDataAdapter(query, World.ConnectionString);
                adapter.Fill(NyoExamTable);
            }
            catch (Exception ex)
            {
                MessageBox.Show("尿検査の一覧の取得に失敗しました。" + ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        /// <summary>ラベルのTagの内容をツールチップに反映する</summary>
        private void label_EnabledChanged(object sender, EventArgs e)
        {
            // Copies the label's Tag into its tooltip when the enabled state changes.
            var lbl = (Label)sender;

            string cur_tag;

            if (lbl.Tag != null)
            {
                // The Tag is trimmed, so a Tag of only spaces becomes "" and is treated as no
                // tooltip.
                cur_tag = Conversions.ToString(lbl.Tag).Trim();
            }
            else
            {
                cur_tag = "";
            }

            if (Operators.CompareString(cur_tag, "", false) != 0)
            {

                LabelTooltip.SetToolTip(lbl, cur_tag);
            }
            else
            {
                // With no text, the visible tooltip is hidden and the label's tooltip text
                // cleared.
                LabelTooltip.Hide();
                this.LabelTooltip.SetToolTip(lbl, "");
            }
        }
        /// <summary>ラベルのツールチップの取消</summary>
        private void label_LostFocus(object sender, EventArgs e)
        {
            // Hides and clears the label's tooltip on focus loss; it comes back only when
            // label_EnabledChanged runs again with a non-empty Tag.
            LabelTooltip.Hide();
            this.LabelTooltip.SetToolTip((Label)sender, "");
        }


    }
}
