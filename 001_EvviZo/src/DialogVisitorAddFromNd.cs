/*
 * Lists the customer's pets that have no open visitor row and registers the selected ones.
 * CreatePetList fills the shared dt_petlist. RegistReception builds one INSERT per selected pet
 * through GetCrewSqlString, which reads that pet's row back from dt_petlist, so the list must be
 * filled first. The whole batch and an UPDATE of the customer's last_visit_date and upd_date run
 * in one transaction. AddParam numbers the parameters across the batch, and a double-click on the
 * grid flips a row's "chk" cell.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogVisitorAddFromNd : global::System.Windows.Forms.Form
	{
		private string cust_no;
		/// <summary>
		/// Columns come from the select list in CreatePetList; GetCrewSqlString and RegistReception
		/// read rows from it.
		/// </summary>
		private System.Data.DataTable dt_petlist;
		public DialogVisitorAddFromNd(string cust_no)
		{
			Load += DialogVisitorAddFromNd_Load;
			// Created once; CreatePetList clears and refills this same instance rather than
			// replacing it.
			dt_petlist = new System.Data.DataTable();
			InitializeComponent();
			this.cust_no = cust_no;
		}
		private void btn_cancel_Click(object sender, global::System.EventArgs e)
		{
			// Setting DialogResult on a modal form closes it and makes ShowDialog return Cancel.
			this.DialogResult = global::System.Windows.Forms.DialogResult.Cancel;
		}

		/// <summary>
		/// 対象ペットリスト作成
		/// </summary>
		/// <param name="owner_no"></param>
		private void CreatePetList(string owner_no)
		{
			// Clear drops the rows but keeps the columns, so a later Fill reuses the same schema.
			this.dt_petlist.Clear();

			var sb = new System.Text.StringBuilder();

			sb.Append("select pet.pet_no, cust.cust_no, cust.cust_mirai_code1, cust.cust_mirai_code2, pet.pet_name_ja, pet.spe_cd, pet.kind_no, cust.reception_dttm from " + global::w.ac.TBL_CUSTDATA + " as cust ");
			sb.Append("inner join " + global::w.ac.TBL_PETDATA + " as pet on pet.cust_no=cust.cust_no ");
			// With the null test below this keeps only pets that have no visitor row with
			// visit_end_flg=0. Example: pet 5 with an open row is dropped; pet 6 with only ended
			// rows (flag 1) finds no match, its visit columns are null, and it is kept.
			sb.Append("left outer join " + global::w.ac.TBL_VISITOR + " as visit on pet.pet_no=visit.pet_no and visit.visit_end_flg=0 ");
			sb.Append("where cust.cust_no = @cust_no ");
			sb.Append("and visit.pet_no is null ");
			sb.Append("order by pet.pet_no");

			using (var sda = new global::System.Data.SqlClient.SqlDataAdapter(sb.ToString(), global::w.ac.ConnectionString1))
			{
				// A null owner_no is sent as DBNull; comparing cust_no with NULL matches nothing,
				// so the table is left empty.
				sda.SelectCommand.Parameters.AddWithValue("@cust_no", (object)owner_no ?? global::System.DBNull.Value);
				sda.Fill(this.dt_petlist);
			}

		}
		/// <summary>
		/// 受付登録（複数）
		/// </summary>
		/// <returns>受付成功・・・true/受付でエラー発生・・・false</returns>
		private bool RegistReception(List<int> ListSelectRow)
		{
			bool TsuikaFlg = false;

			System.Text.StringBuilder sb = new System.Text.StringBuilder();
			// One list serves the whole batch so parameter names never repeat. Example: two pets
			// add seven parameters each, @p0–@p6 for the first and @p7–@p13 for the second.
			var prms = new List<global::System.Data.SqlClient.SqlParameter>();
			foreach (int pet_no in ListSelectRow)
			{
				// A pet_no missing from dt_petlist yields an empty string and adds nothing to the
				// batch.
				sb.Append(GetCrewSqlString(pet_no, prms));
			}

			var cnn = new global::System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
			try
			{
				cnn.Open();

				var cmd = cnn.CreateCommand();
				// The command carries the transaction so the inserts and the update commit or roll
				// back together.
				cmd.Transaction = cnn.BeginTransaction();
				try
				{
					//受付してきたペット
					cmd.CommandText = sb.ToString();
					// These parameters stay attached when CommandText is replaced for the update
					// below; the update text uses none of them.
					cmd.Parameters.AddRange(prms.ToArray());
					cmd.ExecuteNonQuery();

					//受付番号書き戻し処理
					int next_visitor_id = Conversions.ToInteger(dt_petlist.Rows[0]["cust_no"]);
					// The customer number comes from the first list row; every row shares it
					// because of the where clause. An empty list throws here and is handled by the
					// catch below.
					string sqlupdate = "update " + global::w.ac.TBL_CUSTDATA;
					sqlupdate += " set last_visit_date = '" + System.DateTime.Today.ToString("yyyy/MM/dd") + "'";
					sqlupdate += ", upd_date = '" + System.DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss") + "'";
					sqlupdate += " where cust_no = " + Conversions.ToString(next_visitor_id);
					cmd.CommandText = sqlupdate;
					cmd.ExecuteNonQuery();

					//コミット
					cmd.Transaction.Commit();

					TsuikaFlg = true;

				}
				catch (System.Exception ex)
				{
					//ロールバック
					cmd.Transaction.Rollback();

					// Any failure in the inserts or the update rolls back both, shows the
					// exception text, and makes the method return false.
					System.Windows.Forms.MessageBox.Show(ex.Message, "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
					TsuikaFlg = false;
				}

				// The outer try has no catch: if Open throws, the finally disposes the connection
				// and the exception leaves this method.
				cnn.Close();
			}
			finally
			{
				if (cnn != null)
				{
					((global::System.IDisposable)cnn).Dispose();
				}
			}

			return TsuikaFlg;

		}
		/// <summary>
		/// 受付登録（単体）
		/// </summary>
		private string GetCrewSqlString(int pet_no, List<global::System.Data.SqlClient.SqlParameter> prms)
		{
			// Stays empty when pet_no is not in dt_petlist.
			string sqlstr = "";

			var rows = dt_petlist.Select("pet_no = " + Conversions.ToString(pet_no));
			if (rows.Length > 0)
			{
				var r = rows[0];

				int cust_no = Conversions.ToInteger(r["cust_no"]);
				string pet_name_ja = Conversions.ToString(r["pet_name_ja"]);
				// Joins the two codes with a hyphen, e.g. "12" and "345" give "12-345".
				string cust_mirai_code = Conversions.ToString(r["cust_mirai_code1"]) + "-" + Conversions.ToString(r["cust_mirai_code2"]);
				string reception_dttm = Conversions.ToString(r["reception_dttm"]);
				System.DateTime today = System.DateTime.Today;
				string reception_date = today.ToString("yyyy/MM/dd");
				string spe_cd = Conversions.ToString(r["spe_cd"]);
				string kind_no = Conversions.ToString(r["kind_no"]);

				var sql = new System.Text.StringBuilder();
				sql.Append("insert into " + global::w.ac.TBL_VISITOR);
				sql.Append("(");
				sql.Append("visitor_id, visitor_no, ");
				sql.Append("cust_no, pet_no, ");
				sql.Append("pet_name_ja, cust_mirai_code, ");
				sql.Append("reception_dttm, ");
				sql.Append("spe_cd, kind_no, ");
				sql.Append("reception_date, reception_time, ");
				sql.Append("reception_staff, exam_doc_id, dept_cd, ");
				sql.Append("visit_end_flg, hosp_flg, waiting, last_start_time, cashier_start_time) ");
				sql.Append("values(0, 0, ");
				sql.Append(cust_no);
				sql.Append(", " + Conversions.ToString(pet_no));
				sql.Append(", " + AddParam(prms, pet_name_ja));
				sql.Append(", " + AddParam(prms, cust_mirai_code));
				sql.Append(", " + AddParam(prms, reception_dttm));
				sql.Append(", " + AddParam(prms, spe_cd));
				sql.Append(", " + AddParam(prms, kind_no));
				sql.Append(", " + AddParam(prms, reception_date));
				sql.Append(", " + AddParam(prms, System.DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss")));
				// Fixed values, in column-list order: empty reception_staff and exam_doc_id,
				// dept_cd '1', visit_end_flg 0 (so CreatePetList will now skip this pet), hosp_flg
				// and waiting 0. The trailing semicolon lets statements be concatenated into one
				// batch.
				sql.Append(", '', '', '1', 0, 0, 0, '0000/00/00 00:00:00', '0000/00/00 00:00:00');");

				sqlstr = sql.ToString();

			}

			return sqlstr;
		}
		/// <summary>
		/// パラメータ追加
		/// </summary>
		private static string AddParam(List<global::System.Data.SqlClient.SqlParameter> prms, string value)
		{
			// The name comes from the list's current count, so the first value becomes @p0 and the
			// next @p1.
			string name = "@p" + prms.Count.ToString();
			// A null value is sent as DBNull.
			prms.Add(new global::System.Data.SqlClient.SqlParameter(name, (object)value ?? global::System.DBNull.Value));
			return name;
		}

		/// <summary>
		/// ダブルクリックでチェック切替
		/// </summary>
		private void c1fg_petlist_BeforeDoubleClick(object sender, C1.Win.C1FlexGrid.BeforeMouseDownEventArgs e)
		{
			var fg = (C1.Win.C1FlexGrid.C1FlexGrid)sender;

			// Skips fixed header rows and double-clicks on the "chk" column itself.
			if (fg.MouseRow >= fg.Rows.Fixed && fg.MouseCol != fg.Cols["chk"].Index)
			{
				// Flips the row's check value.
				fg[fg.MouseRow, "chk"] = !Conversions.ToBoolean(fg[fg.MouseRow, "chk"]);
			}
		}
	}
}
