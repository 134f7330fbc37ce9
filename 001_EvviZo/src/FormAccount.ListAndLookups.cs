/*
 * Holds the account form's grid painting and drag handlers, the builder of its per-pet sheet list,
 * lookups into the fee category table and the number and amount helpers. LoadAccountList fills the
 * shared _accountDataList from two queries: saved spec rows and today's visitor rows. It may also
 * add a first sheet for the current pet and set _specIns. It then sorts the list with
 * CompareAccount and renumbers sheets per pet. CalculateInsuranceAmount reads _specIns and must
 * set _coverageRate before it calls the tax-specific helpers. RoundAmount turns a decimal into an
 * integer amount according to the clinic's rounding settings.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class FormAccount : Form
	{
		/// <summary>
		/// Only chooses e.Style for data cells and lets the grid draw with it; cells in columns not
		/// matched below keep the style the grid already gave them.
		/// </summary>
		private void Grid_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid c1FlexGrid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;

			try
			{
				// Header cells are drawn as they are and the method returns at once, so the
				// FlushLog check at the end is never reached for them.
				if (e.Row < c1FlexGrid.Rows.Fixed | e.Col < c1FlexGrid.Cols.Fixed)
				{
					e.DrawCell();
					return;
				}
				else
				{
					string name = c1FlexGrid.Cols[e.Col].Name;
					// In the yju column, rows inside the cursor row's merged range in that column
					// are highlighted and all others get kru. For example, if the cursor is on row
					// 5 and that cell is merged over rows 4–6, rows 4, 5 and 6 are highlighted.
					if (Operators.CompareString(name, (string)global::g.kk.yju(), false) == 0)
					{
						// With the cursor still in the fixed rows, no data row is selected, so
						// every cell of this column gets kru.
						if (c1FlexGrid.Row >= c1FlexGrid.Rows.Fixed)
						{
							C1.Win.C1FlexGrid.CellRange mergedRange = c1FlexGrid.GetMergedRange(c1FlexGrid.Row, c1FlexGrid.Cols.IndexOf((string)global::g.kk.yju()));
							if (e.Row < mergedRange.r1 || e.Row > mergedRange.r2)
							{
								e.Style = c1FlexGrid.Styles[kru];
							}
							else
							{
								e.Style = c1FlexGrid.Styles.Highlight;
							}
						}
						else
						{
							e.Style = c1FlexGrid.Styles[kru];
						}
					}
					else if (Operators.CompareString(name, (string)global::g.kk.yiw(), false) == 0)
					{
						// A cell gets krv when its value differs from the cursor row's value in
						// the same column, or when no data row is selected; cells equal to the
						// cursor row's value keep their style.
						if (c1FlexGrid.Row < c1FlexGrid.Rows.Fixed || Operators.ConditionalCompareObjectNotEqual(c1FlexGrid[c1FlexGrid.Row, (string)global::g.kk.yiw()], c1FlexGrid[e.Row, (string)global::g.kk.yiw()], false))
						{
							e.Style = c1FlexGrid.Styles[krv];
						}
					}
					else if (Operators.CompareString(name, (string)global::g.kk.yjw(), false) == 0)
					{
						if (c1FlexGrid.Row < c1FlexGrid.Rows.Fixed || Operators.ConditionalCompareObjectNotEqual(c1FlexGrid[c1FlexGrid.Row, (string)global::g.kk.yjw()], c1FlexGrid[e.Row, (string)global::g.kk.yjw()], false))
						{
							e.Style = c1FlexGrid.Styles[krv];
						}
					}
					else if (Operators.CompareString(name, (string)global::g.kk.yzm(), false) == 0)
					{
						// The text is cleaned of the yzd string and then parsed by ToNumber, which
						// gives 0 for text it cannot parse, so only cells that parse to a nonzero
						// number get krt.
						if (ToNumber(System.Convert.ToString(c1FlexGrid[e.Row, e.Col]).Replace((string)global::g.kk.yzd(), "")) != 0)
						{
							e.Style = c1FlexGrid.Styles[krt];
						}
					}
					else if (Operators.CompareString(name, (string)global::g.kk.zbx(), false) == 0)
					{
						// The krw style is applied only while this clinic setting returns false.
						if (!global::w.ClinicSettings.IsUse_ByAtteingSpecDetail())
						{
							e.Style = c1FlexGrid.Styles[krw];
						}
					}
					else if (Operators.CompareString(name, (string)global::g.kk.zcl(), false) == 0)
					{
						// Only the Light and Standard product types restyle this column; any other
						// type leaves it as it is.
						switch (global::w.EtcFunction.xet())
						{
							case global::w.ac.ProductType.Light:
							case global::w.ac.ProductType.Standard:
								e.Style = c1FlexGrid.Styles[krx];
								break;
						}
					}
				}
			}
			catch (Exception ex)
			{
				// A failing cell is still drawn with the grid's own style, and a log entry is
				// built holding its row, column name, cell text, the exception message and the
				// stack trace, so painting goes on for the other cells.
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				e.DrawCell();
				string text = (string)global::g.kk.zcy() + Conversions.ToString(e.Row);
				string text2 = (string)global::g.kk.zcz() + c1FlexGrid.Cols[e.Col].Name;
				string text3 = (string)global::g.kk.zda() + System.Convert.ToString(c1FlexGrid[e.Row, e.Col]);
				string text4 = text + (string)global::g.kk.ypo() + text2 + (string)global::g.kk.ypo() + text3 + (string)global::g.kk.ypq() + ex2.Message + (string)global::g.kk.ypq() + ex2.StackTrace + (string)global::g.kk.ypq();
				AppendLog(text4);
				ProjectData.ClearProjectError();
			}
			// Runs after the try/catch, so it is also reached for a cell whose styling failed. It
			// calls FlushLog only for the zcl cell of the last row.
			if (e.Row == checked(c1FlexGrid.Rows.Count - 1) && Operators.CompareString(c1FlexGrid.Cols[e.Col].Name, (string)global::g.kk.zcl(), false) == 0)
			{
				FlushLog();
			}
		}

		/// <summary>
		/// After a row is dragged, it copies the yju and ydn values from its neighbour so it joins
		/// that neighbour's group. It uses the row below, or the row above when dropped on the last
		/// row. For example, with 10 rows a drop at position 3 copies from row 4, and a drop at
		/// position 9 copies from row 8.
		/// </summary>
		private void Grid_AfterDragRow(object sender, C1.Win.C1FlexGrid.DragRowColEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid c1FlexGrid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
			string text = "";
			string text2 = "";
			if (e.Position == checked(c1FlexGrid.Rows.Count - 1))
			{
				text = Conversions.ToString(c1FlexGrid[checked(e.Position - 1), (string)global::g.kk.yju()]);
				text2 = Conversions.ToString(c1FlexGrid[checked(e.Position - 1), (string)global::g.kk.ydn()]);
			}
			else
			{
				text = Conversions.ToString(c1FlexGrid[checked(e.Position + 1), (string)global::g.kk.yju()]);
				text2 = Conversions.ToString(c1FlexGrid[checked(e.Position + 1), (string)global::g.kk.ydn()]);
			}
			c1FlexGrid[e.Position, (string)global::g.kk.yju()] = text;
			c1FlexGrid[e.Position, (string)global::g.kk.ydn()] = text2;
		}

		private void ResetSheet()
		{
			N(-1);
		}

		private void OnRefreshEvent(object sender, EventArgs e)
		{
			// Refreshes only when _isMulti is set. Otherwise the event does nothing.
			if (!_isMulti)
			{
			}
			else
			{
				// The bill amount is updated before the payment amounts are shown.
				UpdateBillAmount();
				ShowPaymentAmounts();
			}
		}

		/// <summary>
		/// Returns 0 for the Light and Standard product types and the amount unchanged for every
		/// other type; for example, 1500 becomes 0 under Light.
		/// </summary>
		private decimal AdjustByProductType(decimal amount)
		{
			switch (global::w.EtcFunction.xet())
			{
				case global::w.ac.ProductType.Light:
				case global::w.ac.ProductType.Standard:
					amount = default(decimal);
					break;
			}
			decimal result = amount;
			return result;
		}

		/// <summary>
		/// Rebuilds _accountDataList from scratch. Every error is swallowed, so a failed load leaves an empty
		/// list or a partial one with no message.
		/// </summary>
		private void LoadAccountList(string condition, bool reload = true)
		{
			// Declared outside the try so the finally block below can dispose it.
			System.Collections.IEnumerator enumerator = null;
			_accountDataList.Clear();
			try
			{
				// condition is pasted into the command text as it stands, so the caller has to
				// pass a finished SQL fragment.
				string[] array = new string[5]
				{
				(string)global::g.kk.ypv(),
				global::w.ac.TBL_SPEC,
				(string)global::g.kk.aaqe(),
				condition,
				(string)global::g.kk.asfw()
				};
				string selectCommandText = string.Concat(array);
				System.Data.DataTable dataTable = new System.Data.DataTable();
				System.Data.SqlClient.SqlDataAdapter sqlDataAdapter = new System.Data.SqlClient.SqlDataAdapter(selectCommandText, global::w.ac.ConnectionString1);
				try
				{
					sqlDataAdapter.Fill(dataTable);
				}
				finally
				{
					if (sqlDataAdapter != null)
					{
						sqlDataAdapter.Dispose();
					}
				}
				// Collects each distinct pet_id met in the spec rows. It is later used to decide
				// whether the current pet needs a new sheet and to build the pet id list in the
				// visitor query.
				List<int> list = new List<int>();
				int num = dataTable.Rows.Count - 1;
				for (int i = 0; i <= num; i = checked(i + 1))
				{
					System.Data.DataRow dataRow = dataTable.Rows[i];
					FormAccount.AccountDataSet item = default(FormAccount.AccountDataSet);
					string text = Conversions.ToString(dataRow[(string)global::g.kk.yhm()]);
					// Strings.Split(...)[1] needs karte_no to hold the separator. Without it,
					// IndexOutOfRange is raised and the outer catch ends the load silently,
					// leaving _accountDataList partly filled.
					string text2 = Strings.Split(text, (string)global::g.kk.yif(), -1, CompareMethod.Binary)[1];
					item.petname_disp = text2 + (string)global::g.kk.zfm() + Conversions.ToString(dataRow[(string)global::g.kk.yhn()]);
					item.pet_id = Conversions.ToInteger(dataRow[(string)global::g.kk.yha()]);
					item.karte_no = text;
					item.spec_id = Conversions.ToInteger(dataRow[(string)global::g.kk.yhl()]);
					object obj;
					// A null visitor column becomes -1, the value CheckVisitor accepts without any
					// lookup.
					if (!Information.IsDBNull(dataRow[(string)global::g.kk.agna()]))
					{
						obj = dataRow[(string)global::g.kk.agna()];
					}
					else
					{
						obj = -1;
					}
					item.visitor_id = Conversions.ToInteger(obj);
					item.sheet_no = Conversions.ToInteger(dataRow[(string)global::g.kk.yhs()]);
					item.ds_spec_ins = this.a(dataRow);
					_accountDataList.Add(item);
					if (!list.Contains(item.pet_id))
					{
						list.Add(item.pet_id);
					}
				}
				// When neither the spec query nor any earlier row has the current pet, and no spec
				// is selected (-1), a first sheet is made for it. That sheet also becomes _specIns.
				if (!list.Contains(kue.w) & global::EvviZo.My.MyProject.Forms.MDIParentStart.spec_id_selected == -1)
				{
					FormAccount.AccountDataSet item2 = default(FormAccount.AccountDataSet);
					string text3 = kue.aao;
					string text4 = Strings.Split(text3, (string)global::g.kk.yif(), -1, CompareMethod.Binary)[1];
					item2.petname_disp = text4 + (string)global::g.kk.zfm() + kue.c;
					item2.pet_id = kue.w;
					item2.karte_no = kue.aao;
					item2.visitor_id = -1;
					item2.sheet_no = 1;
					item2.ds_spec_ins = CreateSpecIns(item2.sheet_no);
					_specIns = item2.ds_spec_ins;
					// The new sheet's spec_id is read with a scalar query built by wok(-1, 1). If
					// that query fails, the error is dropped and spec_id keeps its default of 0.
					System.Data.SqlClient.SqlConnection sqlConnection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
					try
					{
						sqlConnection.Open();
						System.Data.SqlClient.SqlCommand sqlCommand = sqlConnection.CreateCommand();
						try
						{
							sqlCommand.CommandText = wok(-1, 1) + (string)global::g.kk.yyi();
							item2.spec_id = Conversions.ToInteger(sqlCommand.ExecuteScalar());
						}
						catch (Exception ex)
						{
							ProjectData.SetProjectError(ex);
							ProjectData.ClearProjectError();
						}
						finally
						{
							sqlCommand.Clone();
						}
					}
					finally
					{
						if (sqlConnection != null)
						{
							sqlConnection.Dispose();
						}
					}
					_accountDataList.Add(item2);
					list.Add(kue.w);
				}
				System.Text.StringBuilder stringBuilder = new System.Text.StringBuilder();
				// The second query reads the visitor table for kuc.w and today's date, formatted
				// with the ydn format string. When pet ids were collected, they are appended after
				// asfx, each later id is preceded by zae, and ycw closes the group. With no ids,
				// that part is left out.
				stringBuilder.Append((string)global::g.kk.ypv() + global::w.ac.TBL_VISITOR + (string)global::g.kk.aaqf() + Conversions.ToString(kuc.w) + (string)global::g.kk.abcv() + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.ydw());
				if (list.Count > 0)
				{
					int num2 = 0;
					int num3 = checked(list.Count - 1);
					int num4 = num2;
					for (int k = num4; k <= num3; k = checked(k + 1))
					{
						if (k == 0)
						{
							stringBuilder.Append((string)global::g.kk.asfx() + Conversions.ToString(list[k]));
						}
						else
						{
							stringBuilder.Append((string)global::g.kk.zae() + Conversions.ToString(list[k]));
						}
					}
					stringBuilder.Append((string)global::g.kk.ycw());
				}
				stringBuilder.Append((string)global::g.kk.yqa());
				System.Data.SqlClient.SqlDataAdapter sqlDataAdapter2 = new System.Data.SqlClient.SqlDataAdapter(stringBuilder.ToString(), global::w.ac.ConnectionString1);
				System.Data.DataTable dataTable2;
				try
				{
					dataTable2 = new System.Data.DataTable();
					sqlDataAdapter2.Fill(dataTable2);
					try
					{
						enumerator = dataTable2.Rows.GetEnumerator();
						while (enumerator.MoveNext())
						{
							// Each visitor row becomes an entry with spec_id -1 and sheet_no 1,
							// with its own fresh spec-ins record; the real sheet number is set
							// during renumbering below.
							System.Data.DataRow dataRow2 = (System.Data.DataRow)enumerator.Current;
							FormAccount.AccountDataSet item3 = default(FormAccount.AccountDataSet);
							string text5 = Conversions.ToString(dataRow2[(string)global::g.kk.yhm()]);
							string text6 = Strings.Split(text5, (string)global::g.kk.yif(), -1, CompareMethod.Binary)[1];
							item3.petname_disp = text6 + (string)global::g.kk.zfm() + Conversions.ToString(dataRow2[(string)global::g.kk.agnt()]);
							item3.pet_id = Conversions.ToInteger(dataRow2[(string)global::g.kk.yha()]);
							item3.karte_no = text5;
							item3.spec_id = -1;
							item3.visitor_id = Conversions.ToInteger(dataRow2[(string)global::g.kk.agna()]);
							item3.sheet_no = 1;
							item3.ds_spec_ins = CreateSpecIns(item3.sheet_no);
							_accountDataList.Add(item3);
						}
					}
					finally
					{
						if (enumerator is IDisposable)
						{
							(enumerator as IDisposable).Dispose();
						}
					}
				}
				finally
				{
					if (sqlDataAdapter2 != null)
					{
						sqlDataAdapter2.Dispose();
					}
				}
				// After sorting, sheet numbers are rewritten as 1, 2, 3… within each run of
				// consecutive entries with the same pet_id. For example, pets A, A, B get sheets
				// 1, 2, 1. Entries are read out, changed and stored back through the list indexer.
				_accountDataList.Sort(new Comparison<FormAccount.AccountDataSet>(CompareAccount));
				int num5 = -1;
				int num6 = 1;
				int num7 = 0;
				int num8 = checked(_accountDataList.Count - 1);
				int num9 = num7;
				for (int j = num9; j <= num8; j = checked(j + 1))
				{
					FormAccount.AccountDataSet accountDataSet = _accountDataList[j];
					int pet_id = accountDataSet.pet_id;
					if (pet_id != num5)
					{
						num6 = 1;
					}
					if (accountDataSet.sheet_no != num6)
					{
						accountDataSet.sheet_no = num6;
						_accountDataList[j] = accountDataSet;
					}
					num5 = pet_id;
					num6 = checked(num6 + 1);
				}
				int num10 = 0;
				int num11 = checked(_accountDataList.Count - 1);
				int num12 = num10;
				// Entries with a sheet number above 1 get afpc, the number and yhk appended to
				// their display name, so sheet 2 shows its pet name followed by afpc, "2" and yhk.
				for (int m = num12; m <= num11; m = checked(m + 1))
				{
					if (_accountDataList[m].sheet_no != 1)
					{
						FormAccount.AccountDataSet accountDataSet2 = _accountDataList[m];
						accountDataSet2.petname_disp = accountDataSet2.petname_disp + (string)global::g.kk.afpc() + Conversions.ToString(_accountDataList[m].sheet_no) + (string)global::g.kk.yhk();
						_accountDataList[m] = accountDataSet2;
					}
				}
				// Only the spec query's table is passed, so visitor-only entries do not add
				// timestamps.
				StoreSpecTimeStamps(dataTable);
			}
			catch (Exception ex3)
			{
				ProjectData.SetProjectError(ex3);
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Orders entries by the integer after the first '-' in karte_no, then by sheet_no. For
		/// example, "12-345" sorts after "12-40" because 345 &gt; 40. A karte_no without '-' or
		/// with non-numeric text there throws; List.Sort reports that as an
		/// InvalidOperationException, which LoadAccountList's catch swallows.
		/// </summary>
		private int CompareAccount(FormAccount.AccountDataSet x, FormAccount.AccountDataSet y)
		{
			string karte_no = x.karte_no;
			char[] separator = new char[1]
			{
			'-'
			};
			int num = Conversions.ToInteger(karte_no.Split(separator)[1]);
			string karte_no2 = y.karte_no;
			separator = new char[1]
			{
			'-'
			};
			int num2 = Conversions.ToInteger(karte_no2.Split(separator)[1]);
			return (num != num2) ? checked(num - num2) : checked(x.sheet_no - y.sheet_no);
		}

		private void NoOpEventHandler(object sender, EventArgs e)
		{
		}

		/// <summary>
		/// Builds a blank spec-ins record for page pageNo from kub and kuc. Plan-dependent fields
		/// come from ClinicSettings lookups on kub.O. spec_id is -1 and is_use is false. Dates,
		/// names and messages are empty and counts and points are zero. coverage_rate_fromweb
		/// starts equal to coverage_rate.
		/// </summary>
		private global::w.ac.DataSet_SpecIns CreateSpecIns(int pageNo)
		{
			global::w.ac.DataSet_SpecIns result = default(global::w.ac.DataSet_SpecIns);
			result.code = global::w.ClinicSettings.GetInsClinicCodeFromPlancode(kub.O);
			result.ins_no = kub.L;
			result.bdate = kub.F.Replace((string)global::g.kk.xpw(), "");
			result.spec_id = -1;
			result.customer_no = kuc.mf;
			result.custname = kuc.x + (string)global::g.kk.xtr() + kuc.mh;
			result.pet_id = kub.w;
			result.petname = kub.c;
			result.kind = kub.Q;
			result.page_no = pageNo;
			result.ins_plancode = kub.O;
			result.is_use = false;
			result.ins_corpname = global::w.ClinicSettings.GetInsCorpName(kub.O);
			result.ins_planname = global::w.ClinicSettings.GetInsPlanName(kub.O);
			result.approval_no = "";
			result.approval_dtime = "";
			result.coverage_rate = global::w.ClinicSettings.GetInsCoverageRage(kub.O);
			result.outpatient_date = "";
			result.inpatient_date = "";
			result.discharge_date = "";
			result.op_date = "";
			result.outpatient_count = 0;
			result.inpatient_count = 0;
			result.op_count = 0;
			result.diagnosis1 = "";
			result.onset_date1 = "";
			result.diagnosis2 = "";
			result.onset_date2 = "";
			result.exempt = (string)global::g.kk.asbe();
			result.coverage_rate_fromweb = result.coverage_rate;
			result.payment_limit = 0;
			result.method = "";
			result.msg1 = "";
			result.msg2 = "";
			result.msg3 = "";
			result.terminate_date = kub.B;
			result.pt = default(decimal);
			result.pt_service = default(decimal);
			result.pt_use = default(decimal);
			result.attending = "";
			result.discount_type = "";
			result.discount = default(decimal);
			result.count = true;
			result.edit = 0;
			return result;
		}

		private string GetNameById(int id)
		{
			// Takes the first row matching zef plus the id. With no match, indexing [0] throws,
			// because nothing here catches it.
			string result = _ryokinCategoryTable.Select((string)global::g.kk.zef() + Conversions.ToString(id))[0][(string)global::g.kk.zei()].ToString();
			return result;
		}

		private string GetNameByCode(string code)
		{
			// Uses the first character of code as the category id, so "31" looks up 3. An empty
			// code or a non-digit first character throws.
			int num = Conversions.ToInteger(code.Substring(0, 1));
			string result = _ryokinCategoryTable.Select((string)global::g.kk.zef() + Conversions.ToString(num))[0][(string)global::g.kk.zei()].ToString();
			return result;
		}

		private string GetDetailName(int id, int subId)
		{
			string result = "";
			try
			{
				// Filters on both the id and subId. It returns an empty string when no row matches
				// or when the lookup throws.
				System.Data.DataRow[] array = _ryokinCategoryTable.Select((string)global::g.kk.zef() + Conversions.ToString(id) + (string)global::g.kk.zeg() + Conversions.ToString(subId));
				if (array.Length == 0)
				{
					return result;
				}
				result = array[0][(string)global::g.kk.zeh()].ToString();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			return result;
		}

		private string GetSubName(string code)
		{
			// Uses the second character of code with the aseo filter, so "31" looks up 1; a code
			// shorter than two characters throws.
			int num = Conversions.ToInteger(code.Substring(1, 1));
			string result = _ryokinCategoryTable.Select((string)global::g.kk.aseo() + Conversions.ToString(num))[0][(string)global::g.kk.zeh()].ToString();
			return result;
		}

		/// <summary>
		/// Measures text in bytes under the zcx encoding and compares the length to thresholds of
		/// 46, 48, 54 and 56 bytes. The branches are tested in this order: up to 46, over 56, up to
		/// 48, up to 54, up to 56. For example, 50 bytes gives the position at byte 46, zed, the
		/// position at byte 48 and zee. Over 56 bytes gives four positions joined by zae.
		/// </summary>
		private string FormatByByteLength(string text)
		{
			byte[] bytes = Encoding.GetEncoding((string)global::g.kk.zcx()).GetBytes(text);
			int num = bytes.Length;
			string result = (string)global::g.kk.zeb();
			int num2 = 46;
			int num3 = 54;
			int num4 = 48;
			int num5 = 56;
			if (num <= num2)
			{
				result = (string)global::g.kk.zeb();
			}
			else if (num > num5)
			{
				string[] array = new string[7]
				{
				Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, num2)),
				(string)global::g.kk.zae(),
				Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, num4)),
				(string)global::g.kk.zae(),
				Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, num3)),
				(string)global::g.kk.zae(),
				Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, num5))
				};
				result = string.Concat(array);
			}
			else if (num <= num4)
			{
				result = Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, num2)) + (string)global::g.kk.zec();
			}
			else if (num <= num3)
			{
				result = Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, num2)) + (string)global::g.kk.zed() + Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, num4)) + (string)global::g.kk.zee();
			}
			else if (num <= num5)
			{
				string[] array = new string[6]
				{
				Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, num2)),
				(string)global::g.kk.zae(),
				Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, num4)),
				(string)global::g.kk.zae(),
				Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(bytes, num3)),
				(string)global::g.kk.zee()
				};
				result = string.Concat(array);
			}
			return result;
		}

		private bool CheckVisitor(int visitorId)
		{
			// A visitorId of -1, or one with no row in kun, counts as valid. Only a found row
			// whose yxx value fails the EtcFunction.a check returns false, after calling x and the
			// __n method with true.
			bool flag = false;
			if (visitorId != -1)
			{
				try
				{
					System.Data.DataRow[] array = kun.Select((string)global::g.kk.afpy() + Conversions.ToString(visitorId));
					if (array.Length > 0)
					{
						string value = Conversions.ToString(array[0][(string)global::g.kk.yxx()]);
						if (!global::w.EtcFunction.a(value, visitorId))
						{
							global::w.EtcFunction.x();
							__n7902699be42c8a8e46fbbb45(true);
							flag = false;
						}
						else
						{
							flag = true;
						}
					}
					else
					{
						flag = true;
					}
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					flag = false;
					// On an error the result comes from e(visitorId) when kum is 1, and from CheckSpecTimeStamps()
					// otherwise.
					flag = ((kum != 1) ? CheckSpecTimeStamps() : CheckSpecTimeStamp(visitorId));
					ProjectData.ClearProjectError();
				}
			}
			else
			{
				flag = true;
			}
			return flag;
		}

		private void NoOp()
		{
		}

		/// <summary>
		/// Removes three strings, then parses as an int. Text outside the int range or with any
		/// other characters gives false.
		/// </summary>
		private bool IsNumber(string s)
		{
			s = s.Replace((string)global::g.kk.xpx(), "");
			s = s.Replace((string)global::g.kk.abop(), "");
			s = s.Replace((string)global::g.kk.zae(), "");
			int result = 0;
			return int.TryParse(s, out result);
		}

		/// <summary>
		/// Unlike IsNumber, a failed parse is not reported: unparseable or out-of-range text gives
		/// 0, the same as "0".
		/// </summary>
		internal int ToNumber(string s)
		{
			s = s.Replace((string)global::g.kk.xpx(), "");
			s = s.Replace((string)global::g.kk.abop(), "");
			s = s.Replace((string)global::g.kk.zae(), "");
			int result = 0;
			int.TryParse(s, out result);
			return result;
		}

		/// <summary>
		/// Returns 0 when apply is false. It also returns 0 when the plan code's first character
		/// matches none of yhg, yhh or yhi, or when the tax type is not one of the listed cases.
		/// </summary>
		private int CalculateInsuranceAmount(bool apply)
		{
			int num = 0;
			if (apply)
			{
				// new decimal(1,0,0,false,2) is 0.01, so a coverage_rate of 70 sets _coverageRate to 0.70.
				// _coverageRate is set here, before any of the calculation helpers below are called.
				_coverageRate = decimal.Multiply(new decimal(_specIns.coverage_rate), new decimal(1, 0, 0, false, 2));
				// An empty plan code is left as it is, since Substring(0, 1) would throw on it.
				string text = _specIns.ins_plancode;
				if (Operators.CompareString(text, "", false) != 0)
				{
					text = text.Substring(0, 1);
				}
				string text2 = text;
				// Plan prefixes yhg and yhh use wlz for in-tax and woq for out-tax or tax-free;
				// prefix yhi uses wor and G in the same way.
				if (Operators.CompareString(text2, (string)global::g.kk.yhg(), false) == 0 || Operators.CompareString(text2, (string)global::g.kk.yhh(), false) == 0)
				{
					switch (global::w.ClinicSettings.GetTaxType())
					{
						case global::w.ClinicSettings.TaxType.InTax:
							num = wlz();
							break;
						case global::w.ClinicSettings.TaxType.OutTax:
						case global::w.ClinicSettings.TaxType.Free:
							num = woq();
							break;
					}
				}
				else if (Operators.CompareString(text2, (string)global::g.kk.yhi(), false) == 0)
				{
					switch (global::w.ClinicSettings.GetTaxType())
					{
						case global::w.ClinicSettings.TaxType.InTax:
							num = wor();
							break;
						case global::w.ClinicSettings.TaxType.OutTax:
						case global::w.ClinicSettings.TaxType.Free:
							num = G();
							break;
					}
				}
			}
			else
			{
				num = 0;
			}
			return num;
		}

		/// <summary>
		/// A zero amount returns 0 before any setting is read. In-tax and out-tax amounts follow
		/// their own rounding setting. TaxType.Free, any other tax type and an unmatched rounding
		/// type all give 0. Convert.ToInt32 throws OverflowException for results outside the int
		/// range.
		/// </summary>
		internal int RoundAmount(decimal amount, global::w.ClinicSettings.TaxType taxType)
		{
			int result;
			if (decimal.Compare(amount, decimal.Zero) == 0)
			{
				result = 0;
			}
			else
			{
				int num = 0;
				switch (taxType)
				{
					case global::w.ClinicSettings.TaxType.InTax:
						switch (global::w.ClinicSettings.GetRoundTypeByInTax())
						{
							case global::w.ClinicSettings.RoundTypeByInTax.Round:
								num = System.Convert.ToInt32(System.Math.Round(amount, 0, MidpointRounding.AwayFromZero));
								break;
							case global::w.ClinicSettings.RoundTypeByInTax.RoundUp:
								// Ceiling rounds toward positive infinity, so 12.1 becomes 13.
								num = System.Convert.ToInt32(System.Math.Ceiling(amount));
								break;
							case global::w.ClinicSettings.RoundTypeByInTax.RoundDown:
								// Fix truncates toward zero, so 12.9 becomes 12 and -12.7 becomes
								// -12.
								num = System.Convert.ToInt32(Microsoft.VisualBasic.Conversion.Fix(amount));
								break;
						}
						break;
					case global::w.ClinicSettings.TaxType.OutTax:
						switch (global::w.ClinicSettings.GetRoundTypeByOutTax())
						{
							case global::w.ClinicSettings.RoundTypeByOutTax.Round_Ten:
								// Rounds to the nearest ten, halves away from zero: 1234 gives
								// 123.4, then 123, then 1230, and 1235 gives 1240.
								num = System.Convert.ToInt32(decimal.Multiply(System.Math.Round(decimal.Divide(amount, new decimal(10L)), 0, MidpointRounding.AwayFromZero), new decimal(10L)));
								break;
							case global::w.ClinicSettings.RoundTypeByOutTax.RoundDown_Ten:
								num = System.Convert.ToInt32(decimal.Multiply(Microsoft.VisualBasic.Conversion.Fix(decimal.Divide(amount, new decimal(10L))), new decimal(10L)));
								break;
							case global::w.ClinicSettings.RoundTypeByOutTax.Round_One:
								num = System.Convert.ToInt32(System.Math.Round(amount, 0, MidpointRounding.AwayFromZero));
								break;
							case global::w.ClinicSettings.RoundTypeByOutTax.RoundDown_One:
								num = System.Convert.ToInt32(Microsoft.VisualBasic.Conversion.Fix(amount));
								break;
							case global::w.ClinicSettings.RoundTypeByOutTax.FiveRound:
								// Keeps the tens part and rounds the units down to 0 or 5. For
								// 1238 the tens part is 1230, the remainder 8 gives Fix(8/5) = 1,
								// times 5 is 5, so the result is 1235. For 1234 it is 1230.
								num = System.Convert.ToInt32(decimal.Add(decimal.Multiply(Microsoft.VisualBasic.Conversion.Fix(decimal.Divide(decimal.Subtract(amount, decimal.Multiply(Microsoft.VisualBasic.Conversion.Fix(decimal.Divide(amount, new decimal(10L))), new decimal(10L))), new decimal(5L))), new decimal(5L)), decimal.Multiply(Microsoft.VisualBasic.Conversion.Fix(decimal.Divide(amount, new decimal(10L))), new decimal(10L))));
								break;
						}
						break;
					default:
						num = 0;
						break;
				}
				result = num;
			}
			return result;
		}
	}
}
