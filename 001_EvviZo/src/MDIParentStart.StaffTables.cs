/*
 * Maintains setup tables through SQL Server connections taken from w.ac. Two variants restore the
 * PCKarte7 entry by switching ShiyoKbn from -1 to 0 in one transaction: one swallows errors and
 * the other passes them on. The Create helpers each create a table plus 100 seed rows on a command
 * supplied by the caller, and rethrow failures as plain exceptions. SyncBmStaffSettings copies
 * w.ac.ws rows into w.ac.wK through INSERT_SQL and UPDATE_SQL. ClearVisitingFlags resets or lists
 * records whose Ent_Flg is above 2, and CheckFacilityMasterLimits stops processing once w.ac.wK
 * holds 100 rows.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class MDIParentStart : System.Windows.Forms.Form
	{
		internal static string h()
		{
			string buyoRet = "";
			return buyoRet;
		}

		/// <summary>
		/// ExecuteScalar returns null when the query yields no row and DBNull.Value when the first
		/// column is NULL; both count as empty here.
		/// </summary>
		private static bool IsScalarEmpty(object value)
		{
			return value == null || Information.IsDBNull(value);
		}

		/// <summary>
		/// Reactivates the PCKarte7 entry. If w.ac.wK already has it with ShiyoKbn 0, nothing
		/// happens. Otherwise its -1 rows in w.ac.wK and w.ac.w0 are set to 0, wy and w1 run on the
		/// same command, and every other -1 row in w.ac.wK also becomes 0, all committed together.
		/// Any exception is swallowed, so nothing is committed and the caller is not told.
		/// </summary>
		private void RestorePcKarteDatabase()
		{
			try
			{
				using (SqlConnection conCia = new SqlConnection(w.ac.ConnectionString2))
				{
					conCia.Open();
					SqlCommand cmd = conCia.CreateCommand();

					string strData = "PCKarte7";

					cmd.CommandText = "select TantoName" +
						" from " + w.ac.wK +
						" where TantoName = '" + strData + "' and ShiyoKbn = 0";

					if (!(IsScalarEmpty(cmd.ExecuteScalar())))
					{
						//有効のデータベースが既に存在する場合
						return;
					}

					// Begun only after the early-return check, so that check runs outside the
					// transaction; every later execution on cmd is enlisted in it.
					cmd.Transaction = conCia.BeginTransaction();

					//削除されたデータベースの復活(昔使用していたデータベース)
					if (IsScalarEmpty(cmd.ExecuteScalar()))
					{
						cmd.CommandText = "update " + w.ac.wK +
							" set ShiyoKbn = 0 " +
							" where TantoName = '" + strData + "' and ShiyoKbn = -1";
						cmd.ExecuteNonQuery();
					}

					cmd.CommandText = "select TantoName" +
						" from " + w.ac.w0 +
						" where TantoName = '" + strData + "' and ShiyoKbn = 0";

					if (IsScalarEmpty(cmd.ExecuteScalar()))
					{
						cmd.CommandText = "update " + w.ac.w0 +
							" set ShiyoKbn = 0 " +
							" where TantoName = '" + strData + "' and ShiyoKbn = -1";
						cmd.ExecuteNonQuery();
					}

					wy(cmd);

					// After wy, this reactivates every -1 row in w.ac.wK, not only the PCKarte7
					// ones.
					cmd.CommandText = "update " + w.ac.wK +
						" set ShiyoKbn = 0 where ShiyoKbn = -1";
					cmd.ExecuteNonQuery();

					w1(cmd);

					cmd.Transaction.Commit();
				}
			}
			catch (Exception)
			{

			}
		}

		/// <summary>
		/// Creates w.ac.wj and seeds it in the same batch with rows 0 to 99, each with VitalNow 0.
		/// ToString("00") writes 5 as 05, which SQL Server reads as the number 5. Failures come
		/// back as a new Exception carrying only the original message, so callers cannot see the
		/// original exception type.
		/// </summary>
		private void CreateInOutKbnTable(SqlCommand cmdBM)
		{
			try
			{
				StringBuilder strbld = new StringBuilder();
				strbld.Append("CREATE TABLE " + w.ac.wj);
				strbld.Append(" ( ");
				strbld.Append("[InOutKbn] [smallint] NOT NULL, ");
				strbld.Append("[VitalNow] [smallint] NOT NULL");
				strbld.Append(")");

				int intLoop = 0;
				// do-while checks after each pass, so the body runs 100 times, for 0 through 99.
				do
				{
					strbld.Append("insert into " + w.ac.wj + " values (" + intLoop.ToString("00") + ", 0) ");
					intLoop += 1;
				}
				while (intLoop <= 99);

				cmdBM.CommandText = strbld.ToString();
				cmdBM.ExecuteNonQuery();
			}
			catch (Exception ex)
			{
				throw new Exception(ex.Message);
			}
		}

		/// <summary>
		/// Seeds w.ac.wA with 100 rows in the same way. It then makes sure the w.ac.w2 + w.ac.wA
		/// table has at least one row: when its KaikeiKbn count is 0, a row of 0 and the current
		/// local time as text is added.
		/// </summary>
		private void CreateOpeKbnTable(SqlCommand cmdBM)
		{
			try
			{
				StringBuilder strbld = new StringBuilder();
				strbld.Append("CREATE TABLE " + w.ac.wA);
				strbld.Append(" ( ");
				strbld.Append("[OpeKbn] [smallint] NOT NULL, ");
				strbld.Append("[VitalNow] [smallint] NOT NULL");
				strbld.Append(")");

				int intLoop = 0;
				do
				{
					strbld.Append("insert into " + w.ac.wA + " values (" + intLoop.ToString("00") + ", 0) ");
					intLoop += 1;
				}
				while (intLoop <= 99);

				cmdBM.CommandText = strbld.ToString();
				cmdBM.ExecuteNonQuery();

				//テーブル1件も登録されていない場合
				cmdBM.CommandText = "select Count(KaikeiKbn)" +
					" from " + w.ac.w2 + w.ac.wA;

				if (Conversions.ToInteger(cmdBM.ExecuteScalar()) == 0)
				{
					cmdBM.CommandText = "insert into " + w.ac.w2 + w.ac.wA +
						" values ( 0, '" + DateAndTime.Now.ToString("yyyy/MM/dd HH:mm:ss") + "' )";
					cmdBM.ExecuteNonQuery();
				}
			}
			catch (Exception ex)
			{
				throw new Exception(ex.Message);
			}
		}

		//BM連携設定
		private void SyncBmStaffSettings(SqlCommand cmdBM)
		{
			// Copies every w.ac.ws row with TantoAppKbn 1 or 2, in TantoName order, into w.ac.wK.
			// Names already present are rewritten only when their IsVisible is 1. Absent names are
			// inserted with new ADD_No values. All statements run as one batch at the end, so none
			// run if building them throws.
			try
			{
				//BM連携情報の取得
				DataTable dtTantou = new DataTable();
				cmdBM.CommandText = "select * from " + w.ac.ws +
					" where TantoAppKbn in (1, 2)" +
					" order by TantoName";
				dtTantou.Load(cmdBM.ExecuteReader());

				//テーブル追加用の番号の生成
				int intNoBM = 1;

				cmdBM.CommandText = "select isnull(max(ADD_No), 0) as MaxInNO" +
					" from " + w.ac.wK;
				using (SqlDataReader dtrMyReader = cmdBM.ExecuteReader())
				{
					if (dtrMyReader.HasRows)
					{
						dtrMyReader.Read();
						// isnull turns an empty table into 0, so numbering starts at 1. With a
						// current maximum of 7 and two new names, they get 8 and 9.
						intNoBM = Conversions.ToInteger(dtrMyReader["MaxInNO"]) + 1;
					}
				}

				//テーブル追加
				StringBuilder strbldBuilder = new StringBuilder();
				foreach (DataRow dr in dtTantou.Rows)
				{
					string strTantouName = Conversions.ToString(dr["TantoName"]);
					DataTable dtTantoubu = new DataTable();

					cmdBM.CommandText = "select * from " + w.ac.wK +
						" where TantoName = @TantoName";
					// Parameters are cleared before and after, so @TantoName does not carry over
					// into the later unparameterized commands on cmdBM.
					cmdBM.Parameters.Clear();
					cmdBM.Parameters.AddWithValue("@TantoName", strTantouName);

					dtTantoubu.Load(cmdBM.ExecuteReader());
					cmdBM.Parameters.Clear();

					// Only the first matching row's IsVisible decides; a name whose value is not 1
					// is left as it is.
					if (dtTantoubu.Rows.Count > 0)
					{
						//存在する場合はデータの書き戻し
						if (Conversions.ToInteger(dtTantoubu.Rows[0]["IsVisible"]) == 1)
						{
							strbldBuilder.Append(UPDATE_SQL(dr, strTantouName));
						}
					}
					else
					{
						strbldBuilder.Append(INSERT_SQL(dr, intNoBM));
						intNoBM += 1;
					}
				}

				if (strbldBuilder.Length > 0)
				{
					//データの書き戻しの実行
					cmdBM.CommandText = strbldBuilder.ToString();
					cmdBM.ExecuteNonQuery();
				}
			}
			catch (Exception ex)
			{
				throw new Exception(ex.Message);
			}
		}

		/// <summary>
		/// Builds an insert without a column list, so the 17 values must follow w.ac.wK's column
		/// order: the eleven ADD fields, two zeros, TantoAppKbn, TantoName, Null and the new
		/// number. Text values have their single quotes doubled, so ab'c is written as 'ab''c'. A
		/// non-numeric ADDNo becomes SQL Null.
		/// </summary>
		private string INSERT_SQL(DataRow dr, int intNoBM)
		{
			StringBuilder strbldBuilder = new StringBuilder();

			int intTantoAppKbn = Conversions.ToInteger(dr["TantoAppKbn"]);
			string strADDToMailAddress = Conversions.ToString(dr["ADDToMailAddress"]).Replace("'", "''");
			string strADDToMesKbn = Conversions.ToString(dr["ADDToMesKbn"]).Replace("'", "''");
			string strADDToMesFoot = Conversions.ToString(dr["ADDToMesFoot"]).Replace("'", "''");
			string strADDSubMailAddress1 = Conversions.ToString(dr["ADDToSubMailAddress1"]).Replace("'", "''");
			string strADDSubMailAddress2 = Conversions.ToString(dr["ADDToSubMailAddress2"]).Replace("'", "''");
			string strADDSubMailAddress3 = Conversions.ToString(dr["ADDToSubMailAddress3"]).Replace("'", "''");
			string strADDSubMesKbn1 = Conversions.ToString(dr["ADDToSubMesKbn1"]).Replace("'", "''");
			string strADDSubMesKbn2 = Conversions.ToString(dr["ADDToSubMesKbn2"]).Replace("'", "''");
			string strADDSubMesKbn3 = Conversions.ToString(dr["ADDToSubMesKbn3"]).Replace("'", "''");
			string strADDNo = (Information.IsNumeric(dr["ADDNo"])) ? Conversions.ToInteger(dr["ADDNo"]).ToString() : "Null";
			string strADDToMailAddress1 = Conversions.ToString(dr["ADDToMailAddress1"]).Replace("'", "''");
			string strTantoName = Conversions.ToString(dr["TantoName"]).Replace("'", "''");
			string strWK = "Null";
			strbldBuilder.Append("insert into " + w.ac.wK);
			strbldBuilder.Append(" values (");
			strbldBuilder.Append("'" + strADDToMailAddress + "'");
			strbldBuilder.Append(", '" + strADDToMesKbn + "'");
			strbldBuilder.Append(", '" + strADDToMesFoot + "'");
			strbldBuilder.Append(", '" + strADDSubMailAddress1 + "'");
			strbldBuilder.Append(", '" + strADDSubMailAddress2 + "'");
			strbldBuilder.Append(", '" + strADDSubMailAddress3 + "'");
			strbldBuilder.Append(", '" + strADDSubMesKbn1 + "'");
			strbldBuilder.Append(", '" + strADDSubMesKbn2 + "'");
			strbldBuilder.Append(", '" + strADDSubMesKbn3 + "'");
			strbldBuilder.Append(", " + strADDNo);
			strbldBuilder.Append(", '" + strADDToMailAddress1 + "'");
			strbldBuilder.Append(", 0");
			strbldBuilder.Append(", 0");
			strbldBuilder.Append(", " + Conversions.ToString(intTantoAppKbn));
			strbldBuilder.Append(", '" + strTantoName + "'");
			strbldBuilder.Append(", " + strWK);
			strbldBuilder.Append(", " + Conversions.ToString(intNoBM));
			strbldBuilder.Append(")");

			string buyoRet = strbldBuilder.ToString();
			return buyoRet;

		}

		/// <summary>
		/// Rewrites the same eleven ADD columns for every w.ac.wK row whose TantoName matches, and
		/// leaves ADD_No and TantoAppKbn untouched. The trailing line break separates this
		/// statement from the next one in the batch.
		/// </summary>
		private string UPDATE_SQL(DataRow dr, string strTantouName)
		{
			StringBuilder strbldBuilder = new StringBuilder();

			string strADDToMailAddress = Conversions.ToString(dr["ADDToMailAddress"]).Replace("'", "''");
			string strADDToMesKbn = Conversions.ToString(dr["ADDToMesKbn"]).Replace("'", "''");
			string strADDToMesFoot = Conversions.ToString(dr["ADDToMesFoot"]).Replace("'", "''");
			string strADDSubMailAddress1 = Conversions.ToString(dr["ADDToSubMailAddress1"]).Replace("'", "''");
			string strADDSubMailAddress2 = Conversions.ToString(dr["ADDToSubMailAddress2"]).Replace("'", "''");
			string strADDSubMailAddress3 = Conversions.ToString(dr["ADDToSubMailAddress3"]).Replace("'", "''");
			string strADDSubMesKbn1 = Conversions.ToString(dr["ADDToSubMesKbn1"]).Replace("'", "''");
			string strADDSubMesKbn2 = Conversions.ToString(dr["ADDToSubMesKbn2"]).Replace("'", "''");
			string strADDSubMesKbn3 = Conversions.ToString(dr["ADDToSubMesKbn3"]).Replace("'", "''");
			string strADDNo = (Information.IsNumeric(dr["ADDNo"])) ? Conversions.ToInteger(dr["ADDNo"]).ToString() : "Null";
			string strADDToMailAddress1 = Conversions.ToString(dr["ADDToMailAddress1"]).Replace("'", "''");

			strbldBuilder.Append("update " + w.ac.wK);
			strbldBuilder.Append(" set ");
			strbldBuilder.Append("ADDToMailAddress = '" + strADDToMailAddress + "'");
			strbldBuilder.Append(", ADDToMesKbn = '" + strADDToMesKbn + "'");
			strbldBuilder.Append(", ADDToMesFoot = '" + strADDToMesFoot + "'");
			strbldBuilder.Append(", ADDToSubMailAddress1 = '" + strADDSubMailAddress1 + "'");
			strbldBuilder.Append(", ADDToSubMailAddress2 = '" + strADDSubMailAddress2 + "'");
			strbldBuilder.Append(", ADDToSubMailAddress3 = '" + strADDSubMailAddress3 + "'");
			strbldBuilder.Append(", ADDToSubMesKbn1 = '" + strADDSubMesKbn1 + "'");
			strbldBuilder.Append(", ADDToSubMesKbn2 = '" + strADDSubMesKbn2 + "'");
			strbldBuilder.Append(", ADDToSubMesKbn3 = '" + strADDSubMesKbn3 + "'");
			strbldBuilder.Append(", ADDNo = " + strADDNo);
			strbldBuilder.Append(", ADDToMailAddress1 = '" + strADDToMailAddress1 + "'");
			strbldBuilder.Append(" where TantoName = '" + strTantouName.Replace("'", "''") + "'");
			strbldBuilder.Append("\r\n");

			string buyoRet = strbldBuilder.ToString();
			return buyoRet;
		}

		//随時処理
		private void RestorePcKarteDatabaseOrThrow()
		{
			// Follows the same steps as RestorePcKarteDatabase, but the transaction starts before
			// the first check and any exception is passed to the caller. On the early return
			// nothing has been changed, and the open transaction is rolled back when the
			// connection is disposed.
			try
			{
				using (SqlConnection cnnBM = new SqlConnection(w.ac.ConnectionString2))
				{
					cnnBM.Open();
					SqlCommand cmdBM = cnnBM.CreateCommand();
					cmdBM.Transaction = cnnBM.BeginTransaction();

					string strData = "PCKarte7";

					cmdBM.CommandText = "select TantoName" +
						" from " + w.ac.wK +
						" where TantoName = '" + strData + "' and ShiyoKbn = 0";

					if (!(IsScalarEmpty(cmdBM.ExecuteScalar())))
					{
						//有効のデータベースが既に存在する場合
						return;
					}

					//削除されたデータベースの復活(昔使用していたデータベース)
					if (IsScalarEmpty(cmdBM.ExecuteScalar()))
					{
						cmdBM.CommandText = "update " + w.ac.wK +
							" set ShiyoKbn = 0 " +
							" where TantoName = '" + strData + "' and ShiyoKbn = -1";
						cmdBM.ExecuteNonQuery();
					}

					cmdBM.CommandText = "select TantoName" +
						" from " + w.ac.w0 +
						" where TantoName = '" + strData + "' and ShiyoKbn = 0";

					if (IsScalarEmpty(cmdBM.ExecuteScalar()))
					{
						cmdBM.CommandText = "update " + w.ac.w0 +
							" set ShiyoKbn = 0 " +
							" where TantoName = '" + strData + "' and ShiyoKbn = -1";
						cmdBM.ExecuteNonQuery();
					}

					wy(cmdBM);

					cmdBM.CommandText = "update " + w.ac.wK +
						" set ShiyoKbn = 0 where ShiyoKbn = -1";
					cmdBM.ExecuteNonQuery();
					w1(cmdBM);

					cmdBM.Transaction.Commit();
				}
			}
			catch (Exception ex)
			{
				throw ex;
			}
		}

		private void ClearVisitingFlags()
		{
			// Loads every TBL_CUSTDATA row with Ent_Flg above 2. For Light and Standard products,
			// each row's Ent_No is used to reset Ent_Flg and Ent_No to 0 in both TBL_CUSTDATA and
			// TBL_PETDATA within one transaction. Other product types instead show the rows in a
			// modal DialogCustPetEnteringList. All errors are swallowed.
			try
			{
				DataTable dtWork = new DataTable();

				using (SqlConnection cnn2 = new SqlConnection(w.ac.ConnectionString1))
				{
					cnn2.Open();
					SqlCommand cmdTBL = cnn2.CreateCommand();
					cmdTBL.CommandText = "select * from " + w.ac.TBL_CUSTDATA +
						" where Ent_Flg > 2";
					dtWork.Load(cmdTBL.ExecuteReader());
				}

				if (dtWork.Rows.Count > 0)
				{
					switch (global::w.EtcFunction.xet())
					{
						case global::w.ac.ProductType.Light:
						case global::w.ac.ProductType.Standard:
							{
								using (SqlConnection cnnTBL = new SqlConnection(w.ac.ConnectionString1))
								{
									cnnTBL.Open();
									SqlCommand cmd1 = cnnTBL.CreateCommand();
									cmd1.Transaction = cnnTBL.BeginTransaction();

									foreach (DataRow dtrWork in dtWork.Rows)
									{
										// Rows are matched by Ent_No, so every row sharing that
										// number is reset; a second flagged row with the same
										// number then changes nothing.
										int intNo = Conversions.ToInteger(dtrWork["Ent_No"]);

										cmd1.CommandText = "update " + w.ac.TBL_CUSTDATA +
											" set Ent_Flg = 0" +
											" , Ent_No = 0" +
											" where Ent_No = " + Conversions.ToString(intNo) + "\r\n";
										cmd1.ExecuteNonQuery();

										//エラーのカードのNoが存在する場合、Pet基本で未入庫に更新する
										cmd1.CommandText = "update " + w.ac.TBL_PETDATA +
											" set Ent_Flg = 0" +
											" , Ent_No = 0" +
											" where Ent_No = " + Conversions.ToString(intNo) + "\r\n";
										cmd1.ExecuteNonQuery();
									}
									// Committed once, after all rows, so a failure partway through
									// leaves both tables unchanged.
									cmd1.Transaction.Commit();
								}
								break;
							}

						default:
							{
								using (DialogCustPetEnteringList frmWeb2 = new DialogCustPetEnteringList(dtWork))
								{
									frmWeb2.ShowDialog(this);
								}

								break;
							}
					}
				}
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// Creates and seeds w.ac.wX with columns OwnerNO and UpYMD. The seed writes the integer 0
		/// into the datetime UpYMD, which SQL Server converts to its base datetime. The w.ac.w2 +
		/// w.ac.wX table then gets an initial row when its KaikeiKbn count is 0.
		/// </summary>
		private void CreateOwnerNoTable(SqlCommand cmdBM)
		{
			try
			{
				StringBuilder strbld = new StringBuilder();
				strbld.Append("CREATE TABLE " + w.ac.wX);
				strbld.Append(" ( ");
				strbld.Append("[OwnerNO] [int] NOT NULL, ");
				strbld.Append("[UpYMD] [datetime] NULL");
				strbld.Append(")");

				int i = 0;
				do
				{
					strbld.Append("insert into " + w.ac.wX + " values (" + i.ToString("00") + ", 0) ");
					i += 1;
				}
				while (i <= 99);

				cmdBM.CommandText = strbld.ToString();
				cmdBM.ExecuteNonQuery();

				//テーブル1件も登録されていない場合
				cmdBM.CommandText = "select Count(KaikeiKbn)" +
					" from " + w.ac.w2 + w.ac.wX;
				if (Conversions.ToInteger(cmdBM.ExecuteScalar()) == 0)
				{
					cmdBM.CommandText = "insert into " + w.ac.w2 + w.ac.wX +
						" values ( 0, '" + DateAndTime.Now.ToString("yyyy/MM/dd HH:mm:ss") + "' )";
					cmdBM.ExecuteNonQuery();
				}
			}
			catch (Exception ex)
			{
				throw new Exception(ex.Message);
			}
		}

		/// <summary>
		/// Creates w.ac.wN with KaikeiKbn and UpYMD and 100 seed rows, with no follow-up row check.
		/// </summary>
		private void CreateKaikeiKbnTable(SqlCommand cmdBM)
		{
			try
			{
				StringBuilder strbld = new StringBuilder();
				strbld.Append("CREATE TABLE " + w.ac.wN);
				strbld.Append(" ( ");
				strbld.Append("[KaikeiKbn] [int] NOT NULL, ");
				strbld.Append("[UpYMD] [datetime] NULL");
				strbld.Append(")");

				int i = 0;
				do
				{
					strbld.Append("insert into " + w.ac.wN + " values (" + i.ToString("00") + ", 0) ");
					i += 1;
				}
				while (i <= 99);

				cmdBM.CommandText = strbld.ToString();
				cmdBM.ExecuteNonQuery();
			}
			catch (Exception ex)
			{
				throw new Exception(ex.Message);
			}
		}

		/// <summary>
		/// Returns false when processing must stop: either w.ac.wK holds 100 or more rows, checked
		/// once through HotelNO and once through GyoushuNo, or the counting itself fails. Both
		/// queries read all rows without a filter, so a table of 120 rows trips both checks and
		/// their messages are joined by a line break.
		/// </summary>
		private bool CheckFacilityMasterLimits()
		{
			bool blnBuyoRet = true;

			string strSendMsg = "";
			try
			{
				using (SqlConnection cnnTBL = new SqlConnection(w.ac.ConnectionString2))
				{
					cnnTBL.Open();
					SqlCommand cmdTBL = cnnTBL.CreateCommand();

					using (DataTable dtgyoushu = new DataTable())
					{
						cmdTBL.CommandText = "select HotelNO" +
							" from " + w.ac.wK +
							" ORDER BY HotelNO";

						dtgyoushu.Load(cmdTBL.ExecuteReader());

						// A table of 99 rows passes, while 100 rows fails.
						if (dtgyoushu.Rows.Count >= 100)
						{
							strSendMsg = "施設マスターの、マスターNoの最大値を超えるため、データベース処理は中止されました" + '\r' +
								"最大登録件数は「100」件連番で３桁までです";
							blnBuyoRet = false;
						}
					}

					//患畜区分が100種類を超えていないか
					using (DataTable dtgyoushuKanchiku = new DataTable())
					{
						cmdTBL.CommandText = "select GyoushuNo" +
							" from " + w.ac.wK;

						dtgyoushuKanchiku.Load(cmdTBL.ExecuteReader());

						if (dtgyoushuKanchiku.Rows.Count >= 100)
						{
							strSendMsg = strSendMsg + ((strSendMsg != "") ? "\r\n" : "") +
									"施設マスターの、患蓄区分の最大値を超えるため、データベース処理は中止されました" + '\r' +
									"最大登録件数は「100」件連番で２桁までです";
							blnBuyoRet = false;
						}
					}
				}
			}
			catch (Exception ex)
			{
				// Shows its own error box and returns false at once, skipping the limit message
				// below.
				MessageBox.Show("施設マスターの最大件数取得処理エラー!!" + " 処理を中止いたします。" + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return false;
			}

			if (!blnBuyoRet)
			{
				// The collected message text appears twice in the box, once before and once inside
				// the separator lines.
				string SendMsg = strSendMsg + "\r\n\r\n------------------------------ ＋ 最大件数を超えたものは削除して処理を再度行ってください ＋ ------------------------------ \r\n" + strSendMsg + " 最大登録件数を超えています。\r\n\r\n" + "------------------------------ ＋ 最大件数を超えたものは削除して処理を再度行ってください ＋ ------------------------------";
				MessageBox.Show(SendMsg, "セットアップ最大値超え", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}

			return blnBuyoRet;
		}
	}
}
