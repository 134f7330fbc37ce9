/*
 * A call-history dialog that keeps recent rows from Common.TBL_CALLHISTORY in a DataTable. It can
 * register a new customer with pets in one database transaction, and it hosts buttons inside grid
 * cells. The designer's grid property setter routes the grid's Paint event to Form_paint and its
 * OwnerDrawCell event to Grid_OwnerDrawCell. On every repaint, each entry in m_buttons is moved
 * over its cell; ClearCellButton disposes the buttons and empties the list. add_cust_pet opens a
 * customer dialog, and only an OK result leads to registPmsCustPet and the SQL builders it calls.
 */
using System;
using System.Collections.Generic;
using EvviZo;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Text;
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using System.Data;
using System.Data.SqlClient;
namespace EvviZo
{
	public partial class DialogCallingHistory : Form
	{

		/// <summary>
		/// The Load and Shown handlers are attached before InitializeComponent, but the three
		/// arguments are stored in fields only after it returns.
		/// </summary>
		public DialogCallingHistory(Form frm_parent, bool is_aloha_3min, bool is_aloha_use)
		{
			Load += DialogCallingHistory_Load;
			Shown += DialogCallingHistory_Shown;

			// この呼び出しはデザイナーで必要です。
			InitializeComponent();

			this.frm_parent = frm_parent;
			this.is_aloha_3min = is_aloha_3min;
			this.is_aloha_use = is_aloha_use;
		}

		// =======================================================
		//   フォームが表示されたら実行する
		// =======================================================
		private void DialogCallingHistory_Shown(object sender, EventArgs e)
		{
			// The form is resized only when APPSIZE is greater than 1; at 1 or below the designer
			// layout stays as it is.
			if (MDIParentStart.APPSIZE > 1)
			{
				resize_form();
			}
		}

		// =======================================================
		//   閉じるクリックされたら実行する
		// =======================================================
		private void btn_close_Click(object sender, EventArgs e)
		{
			// 閉じる
			this.Close();
		}

		// 来院履歴表示用テーブル（アローハ版及び表形式用は格納値が違うため、どちらに問い合わせてもいいように一緒に格納する）
		private DataTable dt_call_history = new DataTable();

		/// <summary>
		/// Holds the grid's Row and Column objects rather than indices, so Reposition follows the
		/// cell after rows or columns move, and a negative Index means the cell has been removed.
		/// </summary>
		public class HostedButtonControl
		{
			internal C1.Win.C1FlexGrid.C1FlexGrid m_grid;

			internal Button btn;
			internal C1.Win.C1FlexGrid.Row row;
			internal C1.Win.C1FlexGrid.Column col;

			/// <summary>
			/// The Rows and Cols lookups run before the try, so an out-of-range index throws out of
			/// the constructor; only a failure in Controls.Add is caught.
			/// </summary>
			internal HostedButtonControl(C1.Win.C1FlexGrid.C1FlexGrid grid, Button btn, int rowIndex, int colIndex)
			{
				this.m_grid = grid;
				this.btn = btn;
				this.row = grid.Rows[rowIndex];
				this.col = grid.Cols[colIndex];
				try
				{
                    this.m_grid.Controls.Add(btn);
				}
				catch (Exception ex)
				{
				}
			}

			/// <summary>
			/// After this call btn is null, so Reposition and Dispose must not be called on this
			/// object again.
			/// </summary>
			internal void Dispose()
			{
                this.m_grid.Controls.Remove(this.btn);
				this.btn.Dispose();
				this.btn = null;
			}

			// returns "false" if the cell no longer exists, otherwise "true"
			internal bool Reposition()
			{
				int rowIndex = row.Index;
				int colIndex = col.Index;
				if (rowIndex < 0 || colIndex < 0)
					return false;

				Rectangle rc = m_grid.GetCellRect(rowIndex, colIndex, false);
				// Insets the cell rectangle; for example, a cell at (10,20) with size 100x22
				// becomes (11,20) with size 98x21, leaving one pixel free on the left, right and
				// bottom.
				rc = new Rectangle(rc.Left + 1, rc.Top, rc.Width - 2, rc.Height - 1);

				// A collapsed cell or one scrolled out of view only hides the button and still
				// returns true, because the cell exists.
				if (rc.Width <= 0 || rc.Height <= 0 || rc.IntersectsWith(m_grid.ClientRectangle) == false)
				{
					btn.Visible = false;
					return true;
				}

				btn.Bounds = rc;
				btn.Visible = true;
				return true;
			}
		}
		/// <summary>
		/// Each entry is repositioned on every grid paint and stays in the list until
		/// ClearCellButton runs.
		/// </summary>
		private List<HostedButtonControl> m_buttons = new List<HostedButtonControl>();

		// 呼び出し元のフォーム
		private Form frm_parent;

		// 最新3分を表示するかどうか
		private bool is_aloha_3min;

		bool is_load_completed = false;

        // アローハ会員マスタ他院連携機能を使うかどうか
        private bool is_aloha_use = false;

		// グリッドのセルスタイル名
		private static readonly string ODD_COLOR_STYLE = "";
		private static readonly string EVEN_COLOR_STYLE = "";
		private static readonly string SEL_CELL_STYLE = "";

		// ------------------------------------------------------------
		//  来院履歴を取得する
		// ------------------------------------------------------------
		private void load_call_history()
		{

			// Clear removes old rows so repeated loads do not append duplicates. With
			// CALL_HISTORY_DISPLAY of 7, calc_day is seven days before today, and rows whose
			// today_date is on or after that formatted date are kept.
			dt_call_history.Clear();
			DateTime karte_day, calc_day;
			karte_day = (DateTime)DateAndTime.Today;
			calc_day = karte_day.AddDays((System.Int32)((-1 * Common.CALL_HISTORY_DISPLAY)));
			var sqlDa = new SqlDataAdapter(((("SELECT * FROM " + Common.TBL_CALLHISTORY) + " WHERE today_date >= '")
				+ ((System.DateTime)calc_day).ToString(Common.DATE_TIME_EFMT10)) + "'", Common.CN_CONNECT_STRING);
			using (sqlDa)
			{
				sqlDa.Fill(dt_call_history);
			}

		}

		/// <summary>
		/// Runs the same date-filtered query into a local table and appends one UNION ALL fragment
		/// per row, naming the bracket-quoted column taken from that row's
		/// STANDARD_PHONE_MEMO_COLUMN_NAME. If the query fails, the table stays empty and the
		/// result is an empty string.
		/// </summary>
		private string make_call_history_list()
		{

			StringBuilder sql = new StringBuilder();

			DateTime karte_day = (DateTime)DateAndTime.Today;
			DateTime calc_day = karte_day.AddDays((System.Int32)((-1 * Common.CALL_HISTORY_DISPLAY)));

			DataTable dt_std_phone_memo = new DataTable();
			try
			{
				var sqlDa = new SqlDataAdapter(((("SELECT * FROM " + Common.TBL_CALLHISTORY) + " WHERE today_date >= '")
					+ ((System.DateTime)calc_day).ToString(Common.DATE_TIME_EFMT10)) + "'", Common.CN_CONNECT_STRING);
				using (sqlDa)
				{
					sqlDa.Fill(dt_std_phone_memo);
				}
			}
			catch (Exception ex)
			{
			}

			foreach (DataRow dr in dt_std_phone_memo.Rows)
			{
				sql.Append("    UNION ALL SELECT " + Common.TBL_CALLHISTORY + "." + quote_identifier(Conversions.ToString(dr["STANDARD_PHONE_MEMO_COLUMN_NAME"])) + " FROM ");
			}

			string wk = sql.ToString();

			return wk;
		}

		// 列名を SQL Server の区切り識別子として囲む
		private static string quote_identifier(string name)
		{
			// A null name becomes []; each closing bracket is doubled, so a]b becomes [a]]b].
			return "[" + (name ?? "").Replace("]", "]]") + "]";
		}

		// ==============================================================
		//   顧客情報・患者情報を登録する
		// ==============================================================
		private void add_cust_pet()
		{
			// registPmsCustPet runs only when the dialog returns OK, and the notice appears only
			// when it returns true; on failure it has already shown the error.
			var DialogVisitorAddCust = new DialogVisitorAddCustPet(true);

			// ダイアログで必要な情報をセットしてダイアログを表示する
			if (DialogVisitorAddCust.ShowDialog(this) == DialogResult.OK)
			{
				if (registPmsCustPet(DialogVisitorAddCust.cust_no, DialogVisitorAddCust.cust_name_family, DialogVisitorAddCust.cust_name_first, DialogVisitorAddCust.pet_name_list))
				{
					Common.ShowNotice("生成に成功しました。KARTEへは合致するお客様データを作成して登録してください。");


				}
			}
		}

		/// <summary>
		/// Inserts the customer, then one pet per name, then a follow-up row, all in one
		/// transaction; returns true only after Commit, and any exception rolls back every insert,
		/// shows its message and returns false.
		/// </summary>
		private bool registPmsCustPet(string cust_no, string cust_name_family, string cust_name_first, List<string> pet_name_list)
		{
			bool ret = false;
			SqlConnection cn = new SqlConnection(Common.CN_CONNECT_STRING);

			try
			{
				SqlCommand cmd;

				cmd = cn.CreateCommand();
				cn.Open();

				cmd.Transaction = cn.BeginTransaction();

				try
				{
					// 顧客情報を登録する
					cmd.CommandText = this.make_cust_insert_sql(cust_no, cust_name_family, cust_name_first);
					cmd.Parameters.Clear();
					cmd.Parameters.AddWithValue("@cust_no", (object)cust_no ?? string.Empty);
					cmd.Parameters.AddWithValue("@cust_name_family", (object)cust_name_family ?? string.Empty);
					cmd.Parameters.AddWithValue("@cust_name_first", (object)cust_name_first ?? string.Empty);
					// The new customer key comes back through the OUTPUT INSERTED clause that
					// make_cust_insert_sql appends.
					var cust_pkey = Conversions.ToInteger(cmd.ExecuteScalar());

					// 患者情報を登録する

					List<string> ext_id_list = new List<string>();
					// Builds one id per pet; for example, cust_no 123 with two pets gives 123-01
					// and 123-02. An empty list skips all pet inserts.
					for (int i = 0, loopTo = pet_name_list.Count - 1; i <= loopTo; i++)
						ext_id_list.Add(cust_no + "-" + (i + 1).ToString("00"));

					for (int i = 0, loopTo1 = pet_name_list.Count - 1; i <= loopTo1; i++)
					{
						cmd.CommandText = this.make_pet_insert_sql(cust_pkey, ext_id_list[i], pet_name_list[i]);
						cmd.Parameters.Clear();
						// Split takes the text before the first hyphen, so a cust_no that itself
						// contains a hyphen is cut short here.
						cmd.Parameters.AddWithValue("@base_cust_no", ext_id_list[i].Split('-')[0]);
						cmd.Parameters.AddWithValue("@ext_id", (object)ext_id_list[i] ?? string.Empty);
						cmd.Parameters.AddWithValue("@pet_name", (object)pet_name_list[i] ?? string.Empty);
						int pet_pkey = Conversions.ToInteger(cmd.ExecuteScalar());
					}

					// Inserts a further row into the customer table. Its leading values are
					// GETDATE() minus one day, GETDATE(), today's date and a timestamp string,
					// followed by the MAP_REGIST_ID, MAP_UPDATE_ID and TRIGGER_ID columns read
					// from the new customer row.
					var exe_sql = Common.DB_EXE_INSERT_COLMUN + Common.TBL_CUSTDATA;
					exe_sql += " SELECT GETDATE() - 1,"
						+ "GETDATE(),'"
						+ DateAndTime.Today.ToString(Common.DATE_TIME_EFMT10)
						+ "'," + "'"
						+ DateAndTime.Now.ToString(Common.DATE_TIME_EFMT_DOT8)
						+ "'" + ",";
					exe_sql += "MAP_REGIST_ID,MAP_UPDATE_ID,TRIGGER_ID"
				+ " FROM " + Common.TBL_CUSTDATA
				+ " WHERE SERIAL_NO = " + Conversions.ToString(cust_pkey);
					cmd.CommandText = exe_sql;
					cmd.Parameters.Clear();
					cmd.ExecuteNonQuery();

					cmd.Transaction.Commit();
					ret = true;
				}
				catch (Exception ex)
				{
					cmd.Transaction.Rollback();
					MessageBox.Show(ex.Message);

					ret = false;
				}

				// An exception from Open or BeginTransaction is not caught here and reaches the
				// caller, but the finally block still disposes the connection.
				cn.Close();
			}
			finally
			{
				if (cn != null)
					cn.Dispose();
			}

			return ret;
		}

		// SQL の文字列リテラルに埋め込む値をエスケープする
		private static string escape_sql(string value)
		{
			// A null value becomes an empty string, and each quote is doubled, so O'Neil becomes
			// O''Neil.
			return (value ?? "").Replace("'", "''");
		}

		private string make_cust_insert_sql(string cust_no, string cust_name_family, string cust_name_first)
		{

			string sql = "";

			var clinic_no = Common.GetClinicNo();
			sql = Common.DB_EXE_INSERT_COLMUN + Common.TBL_CUSTDATA;
			sql += " ( MAP_DATE";

			sql += " ,KARTE_NO";
			sql += " ,LAST_NAME";
			sql += " ,FIRST_NAME";
			sql += " ,TRIGGER_ID)";

			sql += " VALUES ";
			sql += " (" + Common.DB_EXE_GETDATE;
			sql += " ," + Conversions.ToString(clinic_no);
			sql += " ,@cust_no";
			sql += " ,@cust_name_family";
			sql += " ,@cust_name_first";
			sql += " ," + "'" + DateAndTime.Now.ToString(Common.DATE_TIME_EFMT_DOT8) + "'" + ")";
			sql += Common.DB_EXE_OUTPUTINSERTED_PKEY;
			sql += "" + Common.TBL_CUSTDATA + "";

			return sql;
		}

		private string make_pet_insert_sql(int cust_pkey, string ext_id, string pet_name)
		{

			string sql = "";

			sql = Common.DB_EXE_INSERT_COLMUN + Common.TBL_PETDATA;
			sql += " ( MAP_DATE";
			sql += " ,BASE_CUST";
			sql += " ,KARTE_NO";
			sql += " ,PET_NAME";
			sql += " ,TRIGGER_ID)";

			sql += " VALUES ";
			sql += " (" + Common.DB_EXE_GETDATE;
			sql += " ," + Conversions.ToString(cust_pkey);
			sql += " ,@base_cust_no";
			sql += " ,@ext_id";
			sql += " ,@pet_name";
			sql += " ," + "'" + DateAndTime.Now.ToString(Common.DATE_TIME_EFMT_DOT8) + "'" + ")";
			sql += Common.DB_EXE_OUTPUTINSERTED_PKEY;
			sql += "" + Common.TBL_PETDATA + "";

			return sql;
		}

		/// <summary>
		/// The result of Reposition is ignored, so buttons whose cells were removed stay in
		/// m_buttons until ClearCellButton runs.
		/// </summary>
		private void Form_paint(object sender, PaintEventArgs e)
		{
			foreach (var h in m_buttons)
				h.Reposition();
		}

		private void Grid_OwnerDrawCell(object sender, OwnerDrawCellEventArgs e)
		{
			var g = (C1FlexGrid)sender;
			// Only non-fixed rows in the column named KIDSAYS are styled, and the name is compared
			// case-sensitively. Only e.Style is set; the grid still draws the cell itself.
			if (e.Row >= g.Rows.Fixed && Operators.CompareString(g.Cols[e.Col].Name, "KIDSAYS", false) == 0)
				// 処理した状態の色にする
				if (e.Row == g.Row)
				{
					e.Style = g.Styles[SEL_CELL_STYLE];
				}
				else
				{
					// Without the selection, row 4 gets ODD_COLOR_STYLE and row 5 gets
					// EVEN_COLOR_STYLE.
					switch (e.Row % 2)
					{
						case 0:
							e.Style = g.Styles[ODD_COLOR_STYLE];
							break;
						case 1:
							e.Style = g.Styles[EVEN_COLOR_STYLE];
							break;
					}
				}
		}

		public void ClearCellButton()
		{
			foreach (var h in m_buttons)
				h.Dispose();
			// The list is emptied only after the loop, because removing items while enumerating it
			// would throw.
			m_buttons.Clear();
		}
	}
}
