/*
 * Records consultation charges, builds statements for two kinds of preventive-treatment records,
 * and opens certificate print dialogs for a client chart. SaveConsultHistory runs on the caller's
 * SqlCommand. It reads price, category, setting and insurance-plan data, then prices every charge
 * row into one batch that is executed once. BuildFilariaSql and BuildNomiSql open their own
 * short-lived connection only to read a sequence value, and return statement text without
 * executing it. ShowVaccineCertificate and PrintKyokenCertificate reload their form's table, check
 * that the selected record has the field they need, and only then open
 * FormPrintSettingCertificate.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;

using App.Settings;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using MasterDataCache = w.ClinicSettings;

namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
			/// <summary>
			/// Reads the charge rows for typeId plus the lookup tables it needs, prices each row,
			/// and appends one statement per row to a StringBuilder. When the total of the priced
			/// rows is non-zero, a statement with the new slip total on TBL_SPEC is added. Every
			/// command reuses cmd, so all reads and the final batch share the connection and any
			/// transaction the caller attached to it. Nothing is written until the single
			/// ExecuteNonQuery at the end, so a failure while pricing any row leaves the detail
			/// table untouched by this call.
			/// </summary>
			private void SaveConsultHistory(SqlCommand cmd, int saleSlipId, int consultId, int typeId)
			{
				try
				{
					cmd.CommandText = ResourceStrings.abqo() + AppConfig.y + ResourceStrings.yqa();
					cmd.ExecuteNonQuery();
					DataTable SetData = new DataTable();
					// typeId values from 90000 up are read through the MST_SPECSET and
					// MST_SPECSET_DETAIL tables joined to MST_RYOKIN. Lower values are looked up
					// in MST_RYOKIN alone.
					if (typeId < 90000)
					{
						cmd.CommandText = ResourceStrings.ypv() + AppConfig.MST_RYOKIN + ResourceStrings.acch() + Conversions.ToString(typeId) + ResourceStrings.yqa();
						SetData.Load(cmd.ExecuteReader());
					}
					else
					{
						cmd.CommandText = ResourceStrings.ypv() + AppConfig.MST_SPECSET + ResourceStrings.aawl() + AppConfig.MST_SPECSET_DETAIL + ResourceStrings.aock() + AppConfig.MST_RYOKIN + ResourceStrings.aocl() + Conversions.ToString(typeId) + ResourceStrings.yyu();
						SetData.Load(cmd.ExecuteReader());
					}
					DataTable CategoryData = new DataTable();
					cmd.CommandText = ResourceStrings.ypv() + AppConfig.MST_RYOKIN_CATEGORY + ResourceStrings.yqa();
					CategoryData.Load(cmd.ExecuteReader());
					cmd.CommandText = ResourceStrings.aocm() + AppConfig.MST_SPEC_ACCNT_SETTING + ResourceStrings.yqa();
					bool IsCreditOnly = Conversions.ToBoolean(cmd.ExecuteScalar());
					DataTable InsData = new DataTable();
					cmd.CommandText = ResourceStrings.ypv() + AppConfig.MST_INS_PLAN + ResourceStrings.yqa();
					InsData.Load(cmd.ExecuteReader());
					cmd.CommandText = ResourceStrings.abqo() + AppConfig.d + ResourceStrings.yqa();
					cmd.ExecuteNonQuery();
					int num = 1;
					cmd.CommandText = ResourceStrings.yxz() + AppConfig.TBL_SPEC_DETAIL + ResourceStrings.yxq() + Conversions.ToString(saleSlipId) + ResourceStrings.yqa();
					// When detail rows already exist for this slip, numbering continues from the
					// second scalar plus one. For example, a result of 3 gives the new rows 4, 5
					// and so on. With no rows, numbering starts at 1.
					if (Conversions.ToInteger(cmd.ExecuteScalar()) > 0)
					{
						cmd.CommandText = ResourceStrings.aocn() + AppConfig.TBL_SPEC_DETAIL + ResourceStrings.yxq() + Conversions.ToString(saleSlipId) + ResourceStrings.yqa();
						num = checked(Conversions.ToInteger(cmd.ExecuteScalar()) + 1);
					}
					else
					{
						num = 1;
					}
					string text = "";
					// text is read from TBL_SPEC only when the setting scalar is true. Otherwise
					// every row stores an empty value in that position.
					if (IsCreditOnly)
					{
						cmd.CommandText = ResourceStrings.zbi() + AppConfig.TBL_SPEC + ResourceStrings.yxq() + Conversions.ToString(saleSlipId) + ResourceStrings.yqa();
						text = Conversions.ToString(cmd.ExecuteScalar());
					}
					decimal num2 = default(decimal);
					StringBuilder stringBuilder = new StringBuilder();
					foreach (DataRow dataRow in SetData.Rows)
					{
						DateTime today = DateTime.Today;
						string text2 = today.ToString(ResourceStrings.ydn());
						string text3 = Conversions.ToString(dataRow[ResourceStrings.ysq()]);
						// The first two characters of the code are read as two single-digit
						// category ids. For a code "35", the ids are 3 and 5. A code shorter than
						// two characters, or with a non-digit there, throws, and the whole save
						// fails.
						int category_id = Conversions.ToInteger(text3.Substring(0, 1));
						// Select(...)[0] needs a matching category row. If none matches, an
						// IndexOutOfRangeException ends the save through the catch below.
						string text4 = Conversions.ToString(CategoryData.Select(ResourceStrings.zef() + Conversions.ToString(category_id))[0][(string)ResourceStrings.zei()]).Replace(ResourceStrings.ydw(), ResourceStrings.yry());
						int category_id2 = Conversions.ToInteger(text3.Substring(1, 1));
						string text5 = Conversions.ToString(CategoryData.Select(ResourceStrings.zef() + Conversions.ToString(category_id) + ResourceStrings.zeg() + Conversions.ToString(category_id2))[0][(string)ResourceStrings.zeh()]).Replace(ResourceStrings.ydw(), ResourceStrings.yry());
						string text6 = Conversions.ToString(dataRow[ResourceStrings.yyz()]).Replace(ResourceStrings.ydw(), ResourceStrings.yry());
						decimal num3 = Conversions.ToDecimal(dataRow[ResourceStrings.yza()]);
						string A_C_s = ResourceStrings.ylh();
						decimal d_mo = default(decimal);
						// When CurrentKarte.abd is 0, the discount stays at zero. A value of 1 or
						// 2 picks the yzb or yzc column. Any other non-zero value keeps the ylh()
						// default, which still goes through the parsing below.
						if (CurrentKarte.abd != 0)
						{
							A_C_s = ((CurrentKarte.abd == 1) ? Conversions.ToString(dataRow[ResourceStrings.yzb()]) : ((CurrentKarte.abd == 2) ? Conversions.ToString(dataRow[ResourceStrings.yzc()]) : A_C_s));
							if (A_C_s.Contains(ResourceStrings.yzd()))
							{
								// A value containing yzd() is a percentage of the unit price. A
								// price of 5000 with "10" left after removing yzd() gives 5000 ×
								// 10 / 100 = 500. Halves are rounded away from zero.
								d_mo = checked(num3 * Conversions.ToDecimal(A_C_s.Replace(ResourceStrings.yzd(), "")) / 100m);
								d_mo = Math.Round(d_mo, MidpointRounding.AwayFromZero);
							}
							else
							{
								// Otherwise the value is a fixed amount once three resource
								// strings are stripped from it. Anything non-numeric left over
								// makes ToDecimal throw.
								A_C_s = A_C_s.Replace(ResourceStrings.xpx(), "");
								A_C_s = A_C_s.Replace(ResourceStrings.abop(), "");
								A_C_s = A_C_s.Replace(ResourceStrings.zae(), "");
								d_mo = Conversions.ToDecimal(A_C_s);
								d_mo = Math.Round(d_mo, MidpointRounding.AwayFromZero);
							}
						}
						int num4 = 1;
						// Only set rows (typeId ≥ 90000) carry their own quantity from column yyy.
						// Single charges always count as 1.
						num4 = ((typeId >= 90000) ? Conversions.ToInteger(dataRow[ResourceStrings.yyy()]) : 1);
						// The discount is subtracted as an absolute value, so a negative entry
						// still lowers the price. Example: (5000 − |−500|) × 2 = 9000.
						decimal result_price = checked(num3 - Math.Abs(d_mo)) * num4;
						bool flag = Conversions.ToBoolean(dataRow[ResourceStrings.yzf()]);
						bool z_flag = false;
						DataRow[] array;
						// z_flag is looked up only when the chart has a non-empty CurrentKarte.O
						// and a matching insurance-plan row with a numeric aaho value. That value
						// chooses one of three per-row flag columns.
						if (Operators.CompareString(CurrentKarte.O, "", TextCompare: false) != 0)
						{
							array = InsData.Select(ResourceStrings.aahf() + CurrentKarte.O + ResourceStrings.ydw());
							if (array.Length > 0 && Information.IsNumeric(RuntimeHelpers.GetObjectValue(array[0][ResourceStrings.aaho()])))
							{
								// Values 1, 2 and 3 map to cases 0, 1 and 2. Any other number
								// leaves z_flag false.
								switch (checked(Conversions.ToInteger(array[0][ResourceStrings.aaho()]) - 1))
								{
								case 0:
									z_flag = Conversions.ToBoolean(dataRow[ResourceStrings.aoco()]);
									break;
								case 1:
									z_flag = Conversions.ToBoolean(dataRow[ResourceStrings.aocp()]);
									break;
								case 2:
									z_flag = Conversions.ToBoolean(dataRow[ResourceStrings.accf()]);
									break;
								}
							}
						}
						bool flag2 = Conversions.ToBoolean(dataRow[ResourceStrings.yzg()]);
						decimal num5 = 0m;
						// Tax is added only to rows whose yzf flag is set. InTax and Free keep the
						// price as it is.
						if (flag)
						{
							switch (MasterDataCache.GetTaxType())
							{
							case MasterDataCache.TaxType.InTax:
							case MasterDataCache.TaxType.Free:
								num5 = result_price;
								break;
							case MasterDataCache.TaxType.OutTax:
							{
								// For OutTax, the tax is result_price × rate, rounded by
								// FormAccount.RoundOutTax and then added. Example: 9000 at a rate
								// of 0.1 gives 900, so num5 is 9900.
								decimal d_mo2 = FormAccount.RoundOutTax(result_price * MasterDataCache.GetTaxRate());
								num5 = result_price + d_mo2;
								break;
							}
							}
						}
						else
						{
							num5 = result_price;
						}
						decimal num6 = Conversions.ToDecimal(dataRow[ResourceStrings.yzh()]);
						// num7 scales the yzh column by the same quantity as the price. A value of
						// 120 with a quantity of 2 stores 240.
						decimal num7 = num6 * num4;
						string text7 = text.Replace(ResourceStrings.ydw(), ResourceStrings.yry());
						// Combines the chart fields aao and c with consultId, formatted by zfk(),
						// into one text value.
						string s = (CurrentKarte.aao + ResourceStrings.xtr() + CurrentKarte.c + ResourceStrings.zfj() + consultId.ToString((string)ResourceStrings.zfk())).Replace(ResourceStrings.ydw(), ResourceStrings.yry());
						string text8 = (string)ResourceStrings.zeb();
						// Every row adds a complete statement: the fixed column text ends at
						// zfh(), and the values follow in the same order, closed by ytg().
						stringBuilder.Append(ResourceStrings.zej() + AppConfig.TBL_SPEC_DETAIL);
						stringBuilder.Append(ResourceStrings.zek());
						stringBuilder.Append(ResourceStrings.zel());
						stringBuilder.Append(ResourceStrings.zem());
						stringBuilder.Append(ResourceStrings.zen());
						stringBuilder.Append(ResourceStrings.zeo());
						stringBuilder.Append(ResourceStrings.zep());
						stringBuilder.Append(ResourceStrings.zeq());
						stringBuilder.Append(ResourceStrings.zer());
						stringBuilder.Append(ResourceStrings.zes());
						stringBuilder.Append(ResourceStrings.zet());
						stringBuilder.Append(ResourceStrings.zeu());
						stringBuilder.Append(ResourceStrings.zev());
						stringBuilder.Append(ResourceStrings.zew());
						stringBuilder.Append(ResourceStrings.zex());
						stringBuilder.Append(ResourceStrings.zey());
						stringBuilder.Append(ResourceStrings.zez());
						stringBuilder.Append(ResourceStrings.zfa());
						stringBuilder.Append(ResourceStrings.zfb());
						stringBuilder.Append(ResourceStrings.zfc());
						stringBuilder.Append(ResourceStrings.zfd());
						stringBuilder.Append(ResourceStrings.zfe());
						stringBuilder.Append(ResourceStrings.zff());
						stringBuilder.Append(ResourceStrings.zfg());
						stringBuilder.Append(ResourceStrings.zfh());
						// Text values are wrapped between zfi() and ydw(). Each of them first had
						// ydw() replaced by yry(), so a value cannot carry that closing string
						// unchanged.
						stringBuilder.Append(saleSlipId);
						stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(num));
						stringBuilder.Append(ResourceStrings.zfi() + text2 + ResourceStrings.ydw());
						stringBuilder.Append(ResourceStrings.zfi() + text3 + ResourceStrings.ydw());
						stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(category_id));
						stringBuilder.Append(ResourceStrings.zfi() + text4 + ResourceStrings.ydw());
						stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(category_id2));
						stringBuilder.Append(ResourceStrings.zfi() + text5 + ResourceStrings.ydw());
						stringBuilder.Append(ResourceStrings.zfi() + text6 + ResourceStrings.ydw());
						stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(num3));
						stringBuilder.Append(ResourceStrings.zfi() + A_C_s + ResourceStrings.ydw());
						stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(d_mo));
						stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(num4));
						stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(result_price));
						stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(num5));
						stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString((!flag) ? 0 : 1));
						stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(z_flag ? 1 : 0));
						stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(flag2 ? 1 : 0));
						stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(num6));
						stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(num7));
						stringBuilder.Append(ResourceStrings.zfi() + text7 + ResourceStrings.ydw());
						stringBuilder.Append(ResourceStrings.zfi() + s + ResourceStrings.ydw());
						stringBuilder.Append(ResourceStrings.zfi() + text8 + ResourceStrings.ydw());
						stringBuilder.Append(ResourceStrings.ytg());
						// num gives each row the next sequence number. num2 sums the prices after
						// tax that feed the slip total.
						num = checked(num + 1);
						num2 = checked(num2 + num5);
					}
					checked
					{
						// The slip total is adjusted only when the new rows add a non-zero amount.
						// If the stored total is missing or not numeric, no statement for it is
						// added.
						if (num2 != 0m)
						{
							cmd.CommandText = ResourceStrings.aocq() + AppConfig.TBL_SPEC + ResourceStrings.yxq() + Conversions.ToString(saleSlipId) + ResourceStrings.yqa();
							object obj = RuntimeHelpers.GetObjectValue(cmd.ExecuteScalar());
							if (Information.IsNumeric(RuntimeHelpers.GetObjectValue(obj)))
							{
								// The new total is the stored total plus this batch. A stored 3000
								// plus 9900 gives 12900.
								decimal d_mmoo = Conversions.ToDecimal(obj) + num2;
								stringBuilder.Append(ResourceStrings.yyj() + AppConfig.TBL_SPEC);
								stringBuilder.Append(ResourceStrings.aocr() + Conversions.ToString(d_mmoo));
								stringBuilder.Append(ResourceStrings.yxq() + Conversions.ToString(saleSlipId) + ResourceStrings.yqa());
							}
						}
						// Every per-row statement and the optional total statement run as one
						// command text in a single round trip.
						cmd.CommandText = stringBuilder.ToString();
						cmd.ExecuteNonQuery();
					}
				}
				catch (Exception ex)
				{
					// The error is rethrown as a plain Exception carrying only the message, so
					// callers cannot rely on the original exception type or stack trace.
					ProjectData.SetProjectError(ex);
					Exception ex2 = ex;
					throw new Exception(ex2.Message);
				}
			}

		/// <summary>
		/// Continues only when wq(Obj) returns something other than -1 and the dialog's
		/// OpenCertificate is set. The dialog is hidden before the history is reloaded.
		/// </summary>
		private void ShowVaccineCertificate(DialogVaccineAddEdit Obj)
			{
				int num = wq(Obj);
				if (num != -1 && Obj.OpenCertificate)
				{
					Obj.Visible = false;
					selectedIdList.Clear();
					selectedIdList.Add(num);
					// selectedIdList is reduced to the new id before LoadVaccineHistory, and the
					// lookup below runs afterwards against the reloaded VaccineTable.
					LoadVaccineHistory();
					DataRow[] array = VaccineTable.Select(ResourceStrings.anna() + Conversions.ToString(num));
					if (array.Length > 0)
					{
						// A record whose ajkq column is empty gets a warning and no certificate
						// dialog.
						if (Operators.CompareString(Conversions.ToString(array[0][ResourceStrings.ajkq()]), "", TextCompare: false) == 0)
						{
							MessageBox.Show(ResourceStrings.aocf(), ResourceStrings.aocb(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
							return;
						}
						DataRow dataRow = array[0];
						string recordId = (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataRow[ResourceStrings.aher()]))) ? Conversions.ToString(dataRow[ResourceStrings.aher()]) : "";
						// printed is true only when anun holds a number equal to AppConfig.ph. A
						// DBNull or text value counts as not printed.
						bool printed = Information.IsNumeric(dataRow[ResourceStrings.anun()]) && Conversions.ToInteger(dataRow[ResourceStrings.anun()]) == AppConfig.ph;
						FormPrintSettingCertificate formPrintSettingCertificate = new FormPrintSettingCertificate(FormPrintSettingCertificate.VACCINE, recordId, printed);
						formPrintSettingCertificate.ShowDialog(this);
					}
				}
			}

			/// <summary>
			/// Reads a count for the chart from TBL_FILARIA and uses it plus one as the last value.
			/// It then returns a statement with Num first, the dialog fields, twelve month flags
			/// and a timestamp, and the caller must execute it.
			/// </summary>
			private string BuildFilariaSql(DialogFilariaAddEdit Obj, int Num)
			{
				int num = 0;
				SqlConnection sqlConnection = new SqlConnection(AppConfig.ConnectionString1);
				try
				{
					sqlConnection.Open();
					SqlCommand sqlCommand = new SqlCommand(ResourceStrings.amzh() + AppConfig.TBL_FILARIA + ResourceStrings.ypz() + Conversions.ToString(CurrentKarte.w) + ResourceStrings.abcm(), sqlConnection);
					num = Conversions.ToInteger(sqlCommand.ExecuteScalar());
				}
				catch (Exception ProjectError)
				{
					ProjectData.SetProjectError(ProjectError);
					ProjectData.ClearProjectError();
				}
				finally
				{
					sqlConnection.Close();
				}
				num = checked(num + 1);
				string fila_date = Obj.fila_date.Replace(ResourceStrings.ydw(), ResourceStrings.yry());
				string fila_date_next = Obj.fila_date_next.Replace(ResourceStrings.ydw(), ResourceStrings.yry());
				string fila_name = Obj.fila_name.Replace(ResourceStrings.ydw(), ResourceStrings.yry());
				string quantity = Obj.quantity.Replace(ResourceStrings.ydw(), ResourceStrings.yry());
				bool is_inject = Obj.is_inject;
				string serial_no = Obj.serial_no.Replace(ResourceStrings.ydw(), ResourceStrings.yry());
				List<int> list = new List<int>();
				int num2 = 0;
				checked
				{
					// Each month flag becomes 1 or 0. The two appends below read indexes 0 to 11,
					// so a monthlist with fewer than 12 entries throws
					// ArgumentOutOfRangeException.
					int num4 = Obj.monthlist.Count - 1;
					for (int i = num2; i <= num4; i++)
					{
						list.Add((!Obj.monthlist[i]) ? 0 : 1);
					}
					int m_interval = Obj.m_interval;
					StringBuilder stringBuilder = new StringBuilder();
					stringBuilder.Append(ResourceStrings.zej() + AppConfig.TBL_FILARIA);
					stringBuilder.Append(ResourceStrings.amty());
					stringBuilder.Append(ResourceStrings.zgd());
					stringBuilder.Append(ResourceStrings.amwj());
					stringBuilder.Append(ResourceStrings.amwk());
					stringBuilder.Append(ResourceStrings.ajlw());
					stringBuilder.Append(ResourceStrings.amwl());
					stringBuilder.Append(ResourceStrings.amwm());
					stringBuilder.Append(ResourceStrings.amwn());
					stringBuilder.Append(ResourceStrings.amwo());
					stringBuilder.Append(ResourceStrings.amwp());
					stringBuilder.Append(ResourceStrings.amwq());
					stringBuilder.Append(ResourceStrings.amwr());
					stringBuilder.Append(ResourceStrings.amws());
					stringBuilder.Append(ResourceStrings.zfh());
					stringBuilder.Append(Num);
					stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(CurrentKarte.w));
					stringBuilder.Append(ResourceStrings.zfi() + fila_date + ResourceStrings.ydw());
					stringBuilder.Append(ResourceStrings.zfi() + fila_date_next + ResourceStrings.ydw());
					stringBuilder.Append(ResourceStrings.zfi() + quantity + ResourceStrings.ydw());
					stringBuilder.Append(ResourceStrings.zfi() + fila_name + ResourceStrings.ydw());
					stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(list[0]) + ResourceStrings.ypo() + Conversions.ToString(list[1]) + ResourceStrings.ypo() + Conversions.ToString(list[2]) + ResourceStrings.ypo() + Conversions.ToString(list[3]) + ResourceStrings.ypo() + Conversions.ToString(list[4]) + ResourceStrings.ypo() + Conversions.ToString(list[5]));
					stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(list[6]) + ResourceStrings.ypo() + Conversions.ToString(list[7]) + ResourceStrings.ypo() + Conversions.ToString(list[8]) + ResourceStrings.ypo() + Conversions.ToString(list[9]) + ResourceStrings.ypo() + Conversions.ToString(list[10]) + ResourceStrings.ypo() + Conversions.ToString(list[11]));
					stringBuilder.Append(ResourceStrings.zfi() + serial_no + ResourceStrings.ydw());
					// With is_inject set, zaf() and the real m_interval are written. Otherwise
					// ylh() and absg() are written, so the interval is ignored.
					stringBuilder.Append(ResourceStrings.ypo() + (is_inject ? ResourceStrings.zaf() : ResourceStrings.ylh()) + Operators.ConcatenateObject(ResourceStrings.ypo(), is_inject ? ((object)m_interval) : ResourceStrings.absg()));
					// The timestamp comes from the local clock when the text is built, not when
					// the caller executes it.
					stringBuilder.Append(ResourceStrings.zfi() + DateAndTime.Now.ToString((string)ResourceStrings.zfl()) + ResourceStrings.ydw());
					stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(num));
					stringBuilder.Append(ResourceStrings.ytg());
					stringBuilder.Append(ResourceStrings.yyi());
					return stringBuilder.ToString();
				}
			}

			/// <summary>
			/// Builds the statement for TBL_NOMI in the same layout as BuildFilariaSql, with fewer
			/// fields and without the month flags.
			/// </summary>
			private string BuildNomiSql(DialogNomiAddEdit Obj, int Num)
			{
				string nomi_date = Obj.nomi_date.Replace(ResourceStrings.ydw(), ResourceStrings.yry());
				int num = 0;
				SqlConnection sqlConnection = new SqlConnection(AppConfig.ConnectionString1);
				// There is no catch here, unlike BuildFilariaSql: a failed count query propagates
				// to the caller after the connection is closed.
				try
				{
					sqlConnection.Open();
					SqlCommand sqlCommand = new SqlCommand(ResourceStrings.amzj() + AppConfig.TBL_NOMI + ResourceStrings.ypz() + Conversions.ToString(CurrentKarte.w) + ResourceStrings.abcs(), sqlConnection);
					num = Conversions.ToInteger(sqlCommand.ExecuteScalar());
				}
				finally
				{
					sqlConnection.Close();
				}
				// Like the filaria statement, the count for the chart plus one is stored as the
				// last value. A count of 4 stores 5.
				num = checked(num + 1);
				string nomi_date_next = Obj.nomi_date_next.Replace(ResourceStrings.ydw(), ResourceStrings.yry());
				string nomi_name = Obj.nomi_name.Replace(ResourceStrings.ydw(), ResourceStrings.yry());
				StringBuilder stringBuilder = new StringBuilder();
				stringBuilder.Append("");
				stringBuilder.Append(ResourceStrings.zej() + AppConfig.TBL_NOMI);
				stringBuilder.Append(ResourceStrings.amty());
				stringBuilder.Append(ResourceStrings.zgd());
				stringBuilder.Append(ResourceStrings.amwd());
				stringBuilder.Append(ResourceStrings.amwe());
				stringBuilder.Append(ResourceStrings.amwf());
				stringBuilder.Append(ResourceStrings.amwg());
				stringBuilder.Append(ResourceStrings.amwh());
				stringBuilder.Append(ResourceStrings.zfh());
				stringBuilder.Append(Conversions.ToString(Num));
				stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(CurrentKarte.w));
				stringBuilder.Append(ResourceStrings.zfi() + nomi_date + ResourceStrings.ydw());
				stringBuilder.Append(ResourceStrings.zfi() + nomi_name + ResourceStrings.ydw());
				stringBuilder.Append(ResourceStrings.zfi() + nomi_date_next + ResourceStrings.ydw());
				stringBuilder.Append(ResourceStrings.zfi() + DateAndTime.Now.ToString((string)ResourceStrings.zfl()) + ResourceStrings.ydw());
				stringBuilder.Append(ResourceStrings.ypo() + Conversions.ToString(num));
				stringBuilder.Append(ResourceStrings.ytg());
				stringBuilder.Append(ResourceStrings.yyi());
				return stringBuilder.ToString();
			}

		/// <summary>
		/// Stores the given id as selectedKyokenId and calls wpx(), then looks the id up in
		/// KyokenTable. The print dialog opens only when the record exists and its anbm column is
		/// non-empty.
		/// </summary>
		private void PrintKyokenCertificate(int intPrintTemplateID)
			{
				selectedKyokenId = intPrintTemplateID;
				wpx();
				// An id that matches no row returns silently, without a message.
				DataRow[] array = KyokenTable.Select(ResourceStrings.anbb() + Conversions.ToString(selectedKyokenId));
				if (array.Length > 0)
				{
					if (Operators.CompareString(Conversions.ToString(array[0][ResourceStrings.anbm()]), "", TextCompare: false) == 0)
					{
						MessageBox.Show(ResourceStrings.aobf(), ResourceStrings.aobg(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
						return;
					}
				}
				else
				{
					return;
				}
				// The trace is written only once the record has passed both checks.
				FileUtility.xih("");
				FileUtility.WriteTrace(ResourceStrings.aobh());
				// The row is selected again rather than reused from array. The check above
				// guarantees that index 0 exists.
				DataRow data_set_ = KyokenTable.Select(ResourceStrings.anbb() + Conversions.ToString(selectedKyokenId))[0];
				FormPrintSettingCertificate formPrintSettingCertificate = new FormPrintSettingCertificate(FormPrintSettingCertificate.KYOKEN, CurrentCustomer, CurrentKarte, data_set_);
				try
				{
					formPrintSettingCertificate.ShowDialog(this);
				}
				finally
				{
					// The modal dialog is disposed in finally, so its resources are released even
					// if ShowDialog throws.
					if (formPrintSettingCertificate != null)
					{
						((IDisposable)formPrintSettingCertificate).Dispose();
					}
				}
			}
		}
}
