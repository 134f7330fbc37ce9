/*
 * Backs a modal dialog that composes a consultation memo for one animal and writes it to the
 * database once OK is confirmed. Either constructor fixes the animal id, consult history id and
 * consult date before Load runs. The DataRow form also keeps the source row, whose update stamp is
 * used to detect a concurrent edit. On OK the code first checks for a newer comment. Inside one
 * transaction it then creates a consult history row when the id is -1, runs a second insert whose
 * identity becomes the comment id, and records that id in the history row's tab-separated
 * user-modified list. Memo master data, comment templates and medicine records are read into
 * DataTables that feed the grids and combo lists, while shared fields track the highlighted text
 * box, its caret and a one-level undo snapshot.
 */
namespace EvviZo
{
	using System;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.Data;
	using System.Data.SqlClient;
	using System.Drawing;
	using System.Text;
	using System.Windows.Forms;
	using global::C1.Win.C1FlexGrid;
	using global::Microsoft.VisualBasic;
	using global::Microsoft.VisualBasic.CompilerServices;

    public partial class DialogEkarteMedicalMemo
	{
		private int _pet_id;
		/// <summary>
		/// -1 means no consult history row exists yet, so the OK handler inserts one and uses its
		/// identity instead.
		/// </summary>
		private int _history_id;
		private string _consult_date;
		/// <summary>
		/// Null for a new memo; otherwise its COMMENT_UPDATE_DATE is the stamp the OK handler
		/// compares against, and it is replaced by the newer row when a conflict is found.
		/// </summary>
		private DataRow _data_row;
        /// <summary>
        /// Set true only when a save is refused because newer data was found; the dialog then stays
        /// open without a DialogResult.
        /// </summary>
        internal bool ESC_ChartFlg;

		/// <summary>
		/// Text box that last took focus; it is painted LemonChiffon while it owns input, and reset
		/// to the window colour when a grid or tab takes focus.
		/// </summary>
		private TextBox _active_textbox = null;
		/// <summary>
		/// Caret position saved when the text box validates, so Grid_Leave can redraw the caret
		/// where it was.
		/// </summary>
		private Point _caret_pos = default(Point);
		/// <summary>
		/// Null means there is nothing to undo; RestoreUndoText acts only on a non-null snapshot.
		/// </summary>
		private string _undo_text = null;
		private int _undo_selection_start = 0;
		private int _undo_selection_length = 0;
		private string _search_word = "";

		/// <summary>
		/// The Load and Shown handlers are attached before InitializeComponent, and the passed
		/// values are stored after it, so they are in place when Load runs.
		/// </summary>
		public DialogEkarteMedicalMemo(int pet_id, int history_id, string consult_date)
		{
			Load += this.DialogEkarteMemo_Load;
			Shown += this.DialogEkarteMemo_Shown;

			_history_id = -1;
			_consult_date = "";
			_data_row = null;
            ESC_ChartFlg = false;

			InitializeComponent();

			_data_row = null;
			_pet_id = pet_id;
			_history_id = history_id;
			_consult_date = consult_date;
		}

		/// <summary>
		/// Takes the ids and date from an existing history row and keeps the row for the
		/// concurrency check; Conversions.ToInteger throws if either id column holds DBNull.
		/// </summary>
		public DialogEkarteMedicalMemo(DataRow row)
		{
			Load += this.DialogEkarteMemo_Load;
			Shown += this.DialogEkarteMemo_Shown;

			_history_id = -1;
			_consult_date = "";
			_data_row = null;
            ESC_ChartFlg = false;

			InitializeComponent();

			_data_row = row;
			_pet_id = Conversions.ToInteger(row[modHorseKarte.CONSULT_RIREKI_HORSE_ID]);
			_history_id = Conversions.ToInteger(row[modHorseKarte.CONSULT_RIREKI_ID]);
			_consult_date = Conversions.ToString(row[modHorseKarte.CONSULT_DATE]);
		}

		/// <summary>
		/// フォーム表示時処理
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		/// <remarks></remarks>
		private void DialogEkarteMemo_Load(object sender, EventArgs e)
		{
			//コメントセット
			SetComment();
			//コメントのグリッドセット
			SetMedicalGrid();
			InitMedicineInput();
		}

		/// <summary>
		/// OKボタンを押された時のイベント
		/// </summary>
		/// <param name="sender">イベント発生オブジェクト</param>
		/// <param name="e">イベント発生時のパラメータ</param>
		/// <remarks></remarks>
		private void btn_ok_Click(object sender, EventArgs e)
		{
			// The default button is No (Button2), so pressing Enter does not save; any answer
			// other than Yes leaves the dialog open and the database untouched.
			if (MessageBox.Show(modMain.MESSAGE_EKARTE_18, modMain.MESSAGE_CAPTION_3, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) != System.Windows.Forms.DialogResult.Yes)
			{
				return;
			}

			try
			{
				// An exception before Commit leaves the transaction uncommitted, and it is rolled
				// back when the using block disposes the connection.
				using (SqlConnection conn = new SqlConnection(modMain.DBConnectionStr))
				{
					conn.Open();
					SqlCommand cmd = conn.CreateCommand();

					//登録対象のデータが変更されているか確認
					DataTable dtCheck = new DataTable();
					// This is the same command object as cmd, so its parameters must be cleared
					// before reuse; otherwise @consult_date would be added a second time by the
					// insert builder.
					SqlCommand cmdCheck = cmd;
					// Rows found here block the save: a comment of the day's consult updated after
					// the one this dialog holds (none for a new memo) means the memo was changed
					// elsewhere, the first row becomes the current data and the grids are reloaded
					// instead of writing.
					cmdCheck.CommandText = "SELECT * FROM " + modMain.TBL_COMMENT + ", " + modMain.TBL_CONSULT_HISTORY + " WHERE " + modMain.TBL_COMMENT + "." + modHorseKarte.COMMENT_HORSE_ID + " = " + Conversions.ToString(_pet_id) + " AND " + modHorseKarte.COMMENT_DATE + " = @consult_date AND " + modHorseKarte.COMMENT_UPDATE_DATE + " > @update_date AND " + modMain.TBL_CONSULT_HISTORY + "." + modHorseKarte.CONSULT_RIREKI_ID + " = " + Conversions.ToString(_history_id);
					cmdCheck.Parameters.AddWithValue("@consult_date", _consult_date);
					cmdCheck.Parameters.AddWithValue("@update_date", _data_row == null ? DBNull.Value : _data_row[modHorseKarte.COMMENT_UPDATE_DATE]);
					dtCheck.Load(cmdCheck.ExecuteReader());
					cmdCheck.Parameters.Clear();
					if (dtCheck.Rows.Count > 0)
					{
						MessageBox.Show(modMain.MESSAGE_EKARTE_19, modMain.MESSAGE_CAPTION_1, MessageBoxButtons.OK, MessageBoxIcon.Information);
						// The next OK compares against this newer stamp, so a second press saves
						// unless yet another change has arrived.
						_data_row = dtCheck.Rows[0];
						//画面表示復帰
						SetMedicalGrid();
						ESC_ChartFlg = true;
						return;
					}

					// The transaction starts only after the check, so the check itself runs
					// outside it.
					cmd.Transaction = conn.BeginTransaction();

					int history_id = _history_id;
					// Example: with _history_id -1 the consult insert returns, say, 57; the
					// comment is then inserted under 57, and row 57's user-modified list is
					// updated. The field itself keeps -1.
					if (history_id == -1)
					{
						// The identity select runs in the same batch, so ExecuteScalar returns the
						// id of the row just inserted.
						cmd.CommandText = GetInsCmdConsultInfo(cmd) + "select " + modMain.DB_IDENTITY;
						history_id = Conversions.ToInteger(cmd.ExecuteScalar());
						cmd.Parameters.Clear();
					}

					cmd.CommandText = GetInsCmdConsultHistory(cmd, history_id) + "select " + modMain.DB_IDENTITY;
					int comment_uid = Conversions.ToInteger(cmd.ExecuteScalar());
					UpdateTBL_CONSULT_HISTORY(cmd, history_id, comment_uid);

					cmd.Transaction.Commit();
				}
			}
			catch (Exception ex)
			{

				// The failure is only reported; DialogResult is not set, so the user can retry or
				// cancel.
				MessageBox.Show(modMain.MESSAGE_EKARTE_20 + ex.Message, modMain.MESSAGE_CAPTION_4, MessageBoxButtons.OK, MessageBoxIcon.Warning);
				return;
			}

			DialogResult = DialogResult.OK;
		}

		/// <summary>
		/// 診察記録テーブルへのINSERT文を作成する
		/// </summary>
        /// <param name="cmd">SqlCommandオブジェクト（データベース接続、トランザクションがセット済みであること）</param>
		/// <returns>診察記録のINSERT文</returns>
		/// <remarks></remarks>
		private string GetInsCmdConsultInfo(SqlCommand cmd)
		{
			// The SELECT runs on the caller's command and overwrites its CommandText; the caller
			// then replaces CommandText with the returned INSERT, which relies on the parameters
			// added here.
			StringBuilder sb = new StringBuilder();
			try
			{
				cmd.CommandText = "SELECT top 1 "
                    + modHorseKarte.HORSE_HISTORY_NO
					+ " FROM " + modMain.TBL_PETDATA
					+ " WHERE " + modHorseKarte.HORSE_ID + " = " + Conversions.ToString(_pet_id);
				string history_no = Conversions.ToString(cmd.ExecuteScalar());

				//診療日付
				DateTime now = DateAndTime.Now;
				// The create timestamp is formatted on the client and embedded as a literal,
				// unlike the parameterised history number and consult date.
				string cmnt_upd_date = now.ToString(modMain.SQL_DB_DATETIMEFORMAT);
				//診察記録テーブル
				sb.Append("INSERT INTO " + modMain.TBL_CONSULT_HISTORY);
                    sb.Append("(");
                        sb.Append(modHorseKarte.CONSULT_RIREKI_HORSE_ID);
                        sb.Append(", ");
                        sb.Append(modHorseKarte.CONSULT_RIREKI_NO);
                        sb.Append(", ");
                        sb.Append(modHorseKarte.CONSULT_DATE);
                        sb.Append(", ");
                        sb.Append(modHorseKarte.CONSULT_CREATOR);
                        sb.Append(", ");
                        sb.Append(modHorseKarte.CONSULT_UPDATE_DATE);
                        sb.Append(", ");
                        sb.Append(modHorseKarte.CONSULT_UPDATER);
                        sb.Append(", ");
                        sb.Append(modHorseKarte.CONSULT_DEL_DATE);
                        sb.Append(", ");
                        sb.Append(modHorseKarte.CONSULT_NAIYO_DOC_MODE);
                        sb.Append(", ");
                        sb.Append(modHorseKarte.CONSULT_DEL_FLAG);
                        sb.Append(", ");
                        sb.Append(modHorseKarte.CONSULT_CREATE_DATE);
                    sb.Append(") ");
                    sb.Append("VALUES(");
                        sb.Append(_pet_id);
                        sb.Append(", @history_no");
                        sb.Append(", @consult_date");
                        // Values must follow the column list above: the four CONSULT_DEL_NULL
                        // entries fill creator, update date, updater and delete date, and the two
                        // zeros fill doc mode and delete flag.
                        sb.Append(", " + modHorseKarte.CONSULT_DEL_NULL);
                        sb.Append(", " + modHorseKarte.CONSULT_DEL_NULL);
                        sb.Append(", " + modHorseKarte.CONSULT_DEL_NULL);
                        sb.Append(", " + modHorseKarte.CONSULT_DEL_NULL);
                        sb.Append(", 0");
                        sb.Append(", 0");
                        sb.Append(", '" + cmnt_upd_date + "'");
					sb.Append(");");
				cmd.Parameters.AddWithValue("@history_no", history_no);
				cmd.Parameters.AddWithValue("@consult_date", _consult_date);
			}
			catch (Exception ex)
			{
				// Only the message is carried to the OK handler, which shows it in its warning
				// box.
				throw new Exception(ex.Message);
			}
			return sb.ToString();
		}

		/// <summary>
		/// The user-modified column holds tab-separated entries. Example: "A\tX:12" with X as the
		/// marker splits to [A, X:12], drops X:12, appends X:57, and is written back as "A\tX:57".
		/// </summary>
		private void UpdateTBL_CONSULT_HISTORY(SqlCommand cmd, int consult_history_id, int comment_uid)
		{
			string user_modified = modMain.MESSAGE_CONSULT_USER_MODIFIED_1;

			if (consult_history_id == -1)
				return;

			List<string> prefix = new List<string>();
			cmd.CommandText = "SELECT " + modHorseKarte.CONSULT_USER_MODIFIED + " FROM " + modMain.TBL_CONSULT_HISTORY + " WHERE " + modHorseKarte.CONSULT_RIREKI_ID + " = " + Conversions.ToString(consult_history_id);
			DataTable dt = new DataTable();
			dt.Load(cmd.ExecuteReader());
			// Rows[0] throws if no history row has this id; the exception reaches the OK handler
			// before Commit, so nothing is saved.
			if (!Information.IsDBNull(dt.Rows[0][modHorseKarte.CONSULT_USER_MODIFIED]))
			{
				// An empty string is skipped so the split does not yield a single blank entry.
				if (string.Compare(Conversions.ToString(dt.Rows[0][modHorseKarte.CONSULT_USER_MODIFIED]), "", false) != 0)
				{
					prefix.AddRange(Strings.Split(Conversions.ToString(dt.Rows[0][modHorseKarte.CONSULT_USER_MODIFIED]), "\t", -1, CompareMethod.Binary));
					int i;
					int loopTo = prefix.Count - 1;
					for (i = 0; i <= loopTo; i++)
					{
						// Matching is by substring, and only the first matching entry is removed.
						if (prefix[i].Contains(user_modified))
						{
							prefix.RemoveAt(i);
							break;
						}
					}
				}
			}

			prefix.Add(user_modified + ":" + Conversions.ToString(comment_uid));

			string str1 = "";
			int num = 0;
			int loopTo1 = prefix.Count - 1;
			int j;
			for (j = num; j <= loopTo1; j++)
			{
				if (j != 0)
				{
					str1 += "\t";
				}
				str1 += prefix[j].Trim();
			}
			try
			{
				string sql = "UPDATE " + modMain.TBL_CONSULT_HISTORY + " SET ";
				sql += modHorseKarte.CONSULT_USER_MODIFIED + " = @user_modified";
				sql += ", " + modHorseKarte.CONSULT_UPDATE_DATE + " = '" + DateAndTime.Now.ToString(modMain.SQL_DB_DATETIMEFORMAT) + "'";
				sql += " WHERE " + modHorseKarte.CONSULT_RIREKI_ID + " = " + Conversions.ToString(consult_history_id);
				cmd.CommandText = sql;
				cmd.Parameters.AddWithValue("@user_modified", str1);
				cmd.ExecuteNonQuery();
			}
			catch (Exception ex)
			{
				throw new Exception(ex.Message);
			}

		}

		/// <summary>
		/// キャンセルボタンを押された時のイベント
		/// </summary>
		/// <param name="sender">イベント発生オブジェクト</param>
		/// <param name="e">イベント発生時のパラメータ</param>
		/// <remarks></remarks>
		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
		}

        #region "電子カルテ薬剤グリッド用データ取得"

		/// <summary>
		/// Filled by GetMedicalMemoMaster and then filtered in memory by SetCategoryGrid and
		/// SetItemGrid, so the grids need no further database round trips.
		/// </summary>
		private DataTable _dtMemoCategory = new DataTable();
		private DataTable _dtMemoItem = new DataTable();

		/// <summary>
		/// Both queries use the master database and the four fixed group ids. Items are joined to
		/// their category so each item row carries MEMO_GRP_ID for filtering. Any failure is
		/// swallowed, which leaves the tables empty or partly filled and the grids blank without a
		/// message.
		/// </summary>
		private void GetMedicalMemoMaster()
		{
			try
			{
				using (SqlConnection conn = new SqlConnection(modMain.MasterDBConnectionStr))
				{
					conn.Open();
					SqlCommand cmd = conn.CreateCommand();
					cmd.CommandText = "SELECT * FROM " + modMain.TBL_MEMO_CATEGORY
						+ " WHERE " + modMain.MEMO_GRP_ID + " IN (" + Conversions.ToString(_grp_id_cc)
						+ ", " + Conversions.ToString(_grp_id_sx)
						+ ", " + Conversions.ToString(_grp_id_diag)
						+ ", " + Conversions.ToString(_grp_id_treat)
						+ ")";
					_dtMemoCategory.Load(cmd.ExecuteReader());

					cmd.CommandText = "SELECT * FROM " + modMain.TBL_MEMO_CATEGORY
						+ ", " + modMain.TBL_MEMO_ITEM
						+ " WHERE " + modMain.MEMO_CATEGORY_ID + " = " + modMain.MEMO_ITEM_CATEGORY_ID + " AND " + modMain.MEMO_GRP_ID + " IN (" + Conversions.ToString(_grp_id_cc)
						+ ", " + Conversions.ToString(_grp_id_sx)
						+ ", " + Conversions.ToString(_grp_id_diag)
						+ ", " + Conversions.ToString(_grp_id_treat)
						+ ")";
					_dtMemoItem.Load(cmd.ExecuteReader());
				}
			}
			catch (Exception)
			{
			}
		}

        #endregion

		private void SetCategoryGrid(C1FlexGrid grid, int grp_id)
		{
			// The selection is cleared before deleting; rows are then removed from the bottom,
			// because RemoveItem without an index drops the last row, until only the fixed header
			// rows remain.
			grid.Row = -1;
			for (int i = grid.Rows.Count - 1; i >= grid.Rows.Fixed; i--)
			{
				grid.RemoveItem();
			}

			DataRow[] rows = _dtMemoCategory.Select(modMain.MEMO_GRP_ID + " = " + Conversions.ToString(grp_id), modMain.MEMO_CATEGORY_SORT);
			foreach (DataRow row in rows)
			{
				// Cells fill the columns in order: category id, then name.
				grid.AddItem(new object[] { row[modMain.MEMO_CATEGORY_ID], row[modMain.MEMO_CATEGORY_NAME] });
			}
		}

		private void SetItemGrid(C1FlexGrid grid, int grp_id, int category_id)
		{
			grid.BeginUpdate();
			grid.Row = -1;
			for (int i = grid.Rows.Count - 1; i >= grid.Rows.Fixed; i--)
			{
				grid.RemoveItem();
			}
			grid.EndUpdate();

			grid.BeginUpdate();
			DataRow[] rows;
			// Category id 99 takes the other branch, which selects the group's items by
			// MEMO_ITEM_ALL_CONDITION and sorts by MEMO_ITEM_SORT instead of item number.
			if (category_id != 99)
			{
				rows = _dtMemoItem.Select(modMain.MEMO_GRP_ID + " = " + Conversions.ToString(grp_id) + " AND " + modMain.MEMO_ITEM_CATEGORY_ID + " = " + Conversions.ToString(category_id), modMain.MEMO_ITEM_NO);
			}
			else
			{
				// The condition constant is appended directly after the group filter, so it must
				// begin with its own connective.
				rows = _dtMemoItem.Select(modMain.MEMO_GRP_ID + " = " + Conversions.ToString(grp_id) + modMain.MEMO_ITEM_ALL_CONDITION, modMain.MEMO_ITEM_SORT);
			}

			foreach (DataRow row in rows)
			{
				int item_id = Conversions.ToInteger(row[modMain.MEMO_ITEM_ID]);
				int item_no = Conversions.ToInteger(row[modMain.MEMO_ITEM_NO]);
				string item_text = Conversions.ToString(row[modMain.MEMO_ITEM_TEXT]);
				bool item_flag = Conversions.ToBoolean(row[modMain.MEMO_ITEM_FLAG]);
				int item_sort = Conversions.ToInteger(row[modMain.MEMO_ITEM_SORT]);
				string item_text_org = item_text;
				// The grid shows the text with MEMO_ITEM_MARK removed, while the unaltered text is
				// kept in the sixth cell.
				item_text = item_text.Replace(modMain.MEMO_ITEM_MARK, "");
				grid.AddItem(new object[] { item_id, item_no, item_text, item_flag, item_sort, item_text_org });
			}
			grid.EndUpdate();
		}

		/// <summary>
		/// A grid taking focus removes the text box highlight and caret; the active box is still
		/// remembered for Grid_Leave.
		/// </summary>
		private void Grid_Enter(object sender, EventArgs e)
		{
			if (_active_textbox != null)
			{
				_active_textbox.BackColor = SystemColors.Window;
				modCaret.DestroyCaret(_active_textbox);
			}
		}

		private void Grid_Leave(object sender, EventArgs e)
		{
			if (_active_textbox != null)
			{
				_active_textbox.BackColor = Color.LemonChiffon;
				modCaret.ShowCaret(_active_textbox, _caret_pos);
			}
		}

		private void Tab_Enter(object sender, EventArgs e)
		{
			if (_active_textbox != null)
			{
				_active_textbox.BackColor = SystemColors.Window;
				modCaret.DestroyCaret(_active_textbox);
			}
		}

		private void TextBox_Enter(object sender, EventArgs e)
		{
			if (_active_textbox != null)
			{
				_active_textbox.BackColor = SystemColors.Window;
			}
			_active_textbox = (TextBox)sender;
			_active_textbox.BackColor = Color.LemonChiffon;
		}

		/// <summary>
		/// Validating fires as focus leaves the box, so this captures the caret position before a
		/// grid or tab destroys it.
		/// </summary>
		private void TextBox_Validating(object sender, CancelEventArgs e)
		{
			_caret_pos = modCaret.GetCaretPos();
		}

		/// <summary>
		/// Records the box without highlighting it; TextBox_Enter is the handler that paints it.
		/// </summary>
		private void TextBox_GotFocus(object sender, EventArgs e)
		{
			_active_textbox = (TextBox)sender;
		}

        #region " コメント取得"

        private DataTable _DataCommentTemplate;

		private void GetCommentTemplate()
		{
			string sql = "";
			_DataCommentTemplate = new DataTable();
		    // Case-sensitive, so Select filters such as the medical type match exact case.
		    _DataCommentTemplate.CaseSensitive = true;
			sql = "SELECT * FROM " + modMain.COMMENT_TEMPLATE_TBL + " WHERE " + modHorseKarte.COMMENT_TEMPLATE_PLACE_ID + " = '" + modHorseKarte.COMMENT_GET_TEMPLATE_STR_PK_DEFAULT_PLACE + "'" + " ORDER BY " + modHorseKarte.COMMENT_TEMPLATE_GRP_ID + "," + modHorseKarte.COMMENT_TEMPLATE_RIREKI_ID;
			try
			{
				using (SqlDataAdapter da = new SqlDataAdapter(sql, modMain.MasterDBConnectionStr))
				{
					da.Fill(_DataCommentTemplate);
				}
			}
			catch (Exception ex)
			{
				// On failure the table stays empty, and later Select calls on it return no rows.
				MessageBox.Show(ex.Message);
			}
        }
        #endregion

		private void cbbx_efficacy_type_SelectedIndexChanged(object sender, EventArgs e)
		{
			SetMedicineList();
		}

		private void SetEfficacyTypeAll()
		{
			List<string> items = new List<string>();
			items.Add(modMain.CBBX_ITEM_ALL);
			// A null filter returns every row sorted by efficacy. Trimmed duplicates are skipped,
			// e.g. "A ", "A", "B" give [ALL, A, B].
			DataRow[] rows = _DataCommentTemplate.Select(null, modMain.MEDICINE_EFFICACY);
			foreach (DataRow row in rows)
			{
				string efficacy = Conversions.ToString(row[modMain.MEDICINE_EFFICACY]).Trim();
				if (!items.Contains(efficacy))
				{
					items.Add(efficacy);
				}
			}
			SetEfficacyTypeItems(items);
		}

		private void SetEfficacyTypeByMedicalType(string medical_type)
		{
			List<string> items = new List<string>();
			items.Add(modMain.CBBX_ITEM_ALL);
			DataRow[] rows = _DataCommentTemplate.Select(modMain.MEDICINE_MEDICAL_TYPE + " = '" + medical_type + "'", modMain.MEDICINE_EFFICACY);
			foreach (DataRow row in rows)
			{
				string efficacy = Conversions.ToString(row[modMain.MEDICINE_EFFICACY]).Trim();
				if (!items.Contains(efficacy))
				{
					items.Add(efficacy);
				}
			}
			SetEfficacyTypeItems(items);
		}

		/// <summary>
		/// The handler is detached while the text is written back so the restore does not wipe the
		/// snapshot; the snapshot is then cleared, so undo works only once.
		/// </summary>
		private void RestoreUndoText(TextBox tbx)
		{
			if (_undo_text != null)
			{
				tbx.Focus();
				tbx.TextChanged -= this.UndoText_TextChanged;
				tbx.Text = _undo_text;
				tbx.TextChanged += this.UndoText_TextChanged;
				tbx.SelectionStart = _undo_selection_start;
				modCaret.SetSelectionLength(tbx, _undo_selection_length);
				_undo_text = null;
				_undo_selection_start = 0;
				_undo_selection_length = 0;
			}
		}

		/// <summary>
		/// Any later edit discards the snapshot, so an undo cannot overwrite newer text.
		/// </summary>
		private void UndoText_TextChanged(object sender, EventArgs e)
		{
			_undo_text = null;
			_undo_selection_start = 0;
			_undo_selection_length = 0;
		}

        #region "投与回数データ取得"

        private DataTable _dtCONSULT_MEDICINE_NO;

		/// <summary>
		/// The left join keeps the pet's medicine records that have no match in the medicine table,
		/// with those columns as DBNull.
		/// </summary>
		private void GetMedicineKaisu()
		{
			_dtCONSULT_MEDICINE_NO = new DataTable();
			try
			{
				string sql = "";
				sql += "SELECT * FROM " + modMain.TBL_CONSULT_MEDOCINE + " A";
				sql += " LEFT JOIN " + modMain.TBL_MEDICINE + " B";
				sql += " ON A." + modMain.CONSULT_MEDICINE_CODE + " = B." + modMain.MEDICINE_CODE;
				sql += " WHERE " + modHorseKarte.HORSE_ID + " = " + Conversions.ToString(_pet_id);

				using (SqlDataAdapter da = new SqlDataAdapter(sql, modMain.DBConnectionStr))
				{
					da.Fill(_dtCONSULT_MEDICINE_NO);
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(modMain.MESSAGE_EKARTE_24 + ex.Message, modMain.MESSAGE_CAPTION_4, MessageBoxButtons.OK, MessageBoxIcon.Warning);
			}
		}

		#endregion

		/// <summary>
		/// These four group ids limit both memo master queries and the in-memory grid filters.
		/// </summary>
		private readonly int _grp_id_cc = 10;
		private readonly int _grp_id_sx = 20;
		private readonly int _grp_id_diag = 40;
		private readonly int _grp_id_treat = 50;
    }
}
