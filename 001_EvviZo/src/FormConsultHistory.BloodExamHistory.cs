/*
 * Loads a patient's examination history and the blood-test master from SQL Server into the form's
 * DataTables. It also turns CurrentKarte.F into period and age text, fills a C1Report detail
 * section from a symptom row, and styles grid cells by the "<" or ">" marker in a criteria column.
 * The three Load methods clear their target table, fill it through a SqlDataAdapter, and show any
 * exception in a message box instead of passing it on. GetRangeMark looks limits up in
 * BloodTestTable, so LoadBloodTestMaster has to fill that table first. ProcessBloodExamHistory
 * gathers blood exam ids for CurrentKarte.w, newest id first, and calls a once for each id.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class FormConsultHistory : System.Windows.Forms.Form
	{
		/// <summary>
		/// Splits CurrentKarte.F on '/' and chooses a format by the number of parts. "6" gives
		/// "6ヶ月", a two-part date accepted by IsDate such as 2020/04 gives "2020年04月", and
		/// 2020/04/15 gives "2020年04月15日". Non-numeric or non-date text, and more than three parts,
		/// give "".
		/// </summary>
		private string GetPeriodText()
		{
			string t = "";
			string dateText = this.CurrentKarte.F;
			// VB's CompareString treats a null string as equal to "", so a null F also takes the
			// empty branch.
			if (Operators.CompareString(dateText, "", false) != 0) {
				string[] parts = dateText.Split('/');
				switch (parts.Length) {
					case 1:
						if (Versioned.IsNumeric(parts[0])) {
							t = parts[0] + "ヶ月";
						} else {
							t = "";
						}
						break;
					case 2:
						if (Information.IsDate(dateText)) {
							DateTime dt = Conversions.ToDate(dateText);
							t = dt.ToString("yyyy年MM月");
						} else {
							t = "";
						}
						break;
					case 3:
						if (Information.IsDate(dateText)) {
							DateTime dt = Conversions.ToDate(dateText);
							t = dt.ToString("yyyy年MM月dd日");
						} else {
							t = "";
						}
						break;
					default:
						return "";
				}
			} else {
				t = "";
			}
			return t;
		}

		/// <summary>
		/// Pads a partial date to a full one, asks GetAgeAndMonth for years and months, and formats
		/// the result. There is no IsDate check here, so text that Conversions.ToDate cannot read
		/// raises an exception that this method does not catch.
		/// </summary>
		private string GetAgeText()
		{
			string t = "";
			// The date is read from the MDI parent's childFormConsultHistory instance, not from
			// this instance's CurrentKarte.
			string dateText = global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormConsultHistory.CurrentKarte.F;
			if (Operators.CompareString(dateText, "", false) != 0) {
				string[] parts = dateText.Split('/');
				switch (parts.Length) {
					// A missing month and day become 01: "2019" turns into "2019/01/01" and
					// "2019/05" into "2019/05/01".
					case 1:
						dateText = parts[0] + "/01/01";
						break;
					case 2:
						dateText = parts[0] + "/" + parts[1] + "/01";
						break;
					case 3:
						// すでにYYYY/MM/DDの形になっている
						break;
					default:
						return "";
				}
				string[] ageAndMonth = global::w.EtcFunction.GetAgeAndMonth(Conversions.ToDate(dateText));
				// Element 0 holds years and element 1 holds months. For example, {"0","5"} gives
				// "5ヶ月" and {"3","5"} gives "3才5ヶ月".
				if (ageAndMonth[0] == "0") {
					t = ageAndMonth[1] + "ヶ月";
				} else {
					t = ageAndMonth[0] + "才" + ageAndMonth[1] + "ヶ月";
				}
			} else {
				t = "";
			}
			return t;
		}

		private void EmptyEventHandler1(object sender, System.EventArgs e)
		{
		}

		/// <summary>
		/// Joins consult history A with TBL_BEN_EXAM B on ben_exam_id for the ben id in
		/// CurrentKarte.w. Rows with a delete_date on either side are left out.
		/// </summary>
		private void LoadBenExamHistory()
		{
			// Clearing first keeps the previous record's rows out of the table when the query or
			// fill fails.
			this.BenExamTable.Clear();
			try {
				string sql = "";
				sql = sql + "Select * from " + global::w.ac.TBL_CONSULT_HISTORY + " A";
				sql = sql + " inner join " + global::w.ac.TBL_BEN_EXAM + " B";
				sql = sql + " on A.ben_id=" + Conversions.ToString(this.CurrentKarte.w);
				sql = sql + " and A.ben_exam_id = B.ben_exam_id and A.delete_date is null and B.delete_date is null";

				System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(sql, global::w.ac.ConnectionString1);
				adapter.Fill(this.BenExamTable);
			} catch (Exception exception) {
				ProjectData.SetProjectError(exception);
				Exception ex = exception;
				System.Windows.Forms.MessageBox.Show(ex.Message);
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Hides the tooltip and empties its text for the sender, which has to be a Label or the
		/// cast fails.
		/// </summary>
		private void HideLabelToolTip(object sender, System.EventArgs e)
		{
			this.LabelTooltip.Hide();
			this.LabelTooltip.SetToolTip((System.Windows.Forms.Label)sender, "");
		}

		/// <summary>
		/// Loads the report definition "相談日時" from pathReport and writes one row's values into
		/// fields of its Detail section. The caller receives the loaded report and owns it.
		/// </summary>
		private C1.C1Report.C1Report CreateSymptomReport(string pathReport, System.Data.DataRow r)
		{
			C1.C1Report.C1Report c1r = new C1.C1Report.C1Report();

			c1r.Load(pathReport, "相談日時");
			string ben_id = Conversions.ToString(r["ben_id"]);
			string t = "";
			// With ps_flag false the year field reads "日付を選択してください", and with true it reads
			// "前年同月から".
			if (Conversions.ToBoolean(r["ps_flag"]) == false) {
				t = "日付を選択してください";
			} else {
				t = "前年同月から";
			}
			string t1 = Conversions.ToString(r["x1_symptom_name"]);
			string t1_mark = Conversions.ToString(r["x1_flag"]);
			string t2 = Conversions.ToString(r["x2_symptom_name"]);
			string t2_mark = Conversions.ToString(r["x2_flag"]);
			string t3 = Conversions.ToString(r["x3_symptom_name"]);
			string t3_mark = Conversions.ToString(r["x3_flag"]);
			string t4 = Conversions.ToString(r["x4_symptom_name"]);
			string t4_mark = Conversions.ToString(r["x4_flag"]);
			string tensu = Conversions.ToString(r["tensu"]);

			C1.C1Report.Section section = c1r.Sections[C1.C1Report.SectionTypeEnum.Detail];
			section.Fields["year"].Text = t;
			string marktemp;
			marktemp = t1_mark;
			// A ">" mark gives x1_up a solid border and "<" gives x1_down one; any other mark
			// leaves both fields as the definition has them. The same pattern repeats for x2 to
			// x4.
			if (Operators.CompareString(marktemp, ">", false) == 0) {
				section.Fields["x1_up"].BorderStyle = C1.C1Report.BorderStyleEnum.Solid;
			} else if (Operators.CompareString(marktemp, "<", false) == 0) {
				section.Fields["x1_down"].BorderStyle = C1.C1Report.BorderStyleEnum.Solid;
			}
			section.Fields["x1_text"].Text = t1;
			marktemp = t2_mark;
			if (Operators.CompareString(marktemp, ">", false) == 0) {
				section.Fields["x2_up"].BorderStyle = C1.C1Report.BorderStyleEnum.Solid;
			} else if (Operators.CompareString(marktemp, "<", false) == 0) {
				section.Fields["x2_down"].BorderStyle = C1.C1Report.BorderStyleEnum.Solid;
			}
			section.Fields["x2_text"].Text = t2;
			marktemp = t3_mark;
			if (Operators.CompareString(marktemp, ">", false) == 0) {
				section.Fields["x3_up"].BorderStyle = C1.C1Report.BorderStyleEnum.Solid;
			} else if (Operators.CompareString(marktemp, "<", false) == 0) {
				section.Fields["x3_down"].BorderStyle = C1.C1Report.BorderStyleEnum.Solid;
			}
			section.Fields["x3_text"].Text = t3;
			marktemp = t4_mark;
			if (Operators.CompareString(marktemp, ">", false) == 0) {
				section.Fields["x4_up"].BorderStyle = C1.C1Report.BorderStyleEnum.Solid;
			} else if (Operators.CompareString(marktemp, "<", false) == 0) {
				section.Fields["x4_down"].BorderStyle = C1.C1Report.BorderStyleEnum.Solid;
			}
			section.Fields["x4_text"].Text = t4;
			section.Fields["tensu"].Text = tensu;
			section = null;

			return c1r;
		}

		/// <summary>
		/// Flattens the format, info and name masters into one row per test name, sorted by format,
		/// info and name code. The blood_test_ aliases are the column names that GetRangeMark
		/// reads, including blood_test_code and the *_lower and *_upper limits.
		/// </summary>
		private void LoadBloodTestMaster()
		{
			this.BloodTestTable.Clear();
			try {
				string sql = "";
				sql = sql + " select ";
				sql = sql + "format.code as blood_test_format_code,";
				sql = sql + "info.code as blood_test_info_code,";
				sql = sql + "name.code as blood_test_name_code,";
				sql = sql + "format.name as blood_test_format_name,";
				sql = sql + "info.name as blood_test_info_name,";
				// name.code is selected twice, as blood_test_name_code and as blood_test_code, and
				// GetRangeMark filters on the second.
				sql = sql + "name.code as blood_test_code,";
				sql = sql + "name.name as blood_test_name,";
				sql = sql + "name.unit as blood_test_unit,";
				sql = sql + "name.normal_value_lower as blood_test_normal_value_lower,";
				sql = sql + "name.normal_value_upper as blood_test_normal_value_upper,";
				sql = sql + "name.warning_value_lower as blood_test_warning_value_lower,";
				sql = sql + "name.warning_value_upper as blood_test_warning_value_upper,";
				sql = sql + "name.disp_order as blood_test_disp_order,";
				sql = sql + "name.ps_flag as blood_test_ps_flag";
				sql = sql + " from " + global::w.ac.MST_BLOOD_EXAM_FORMAT + " format";
				sql = sql + " inner join " + global::w.ac.MST_BLOOD_EXAM_INFO + " info";
				sql = sql + " on format.code=info.format";
				sql = sql + " inner join " + global::w.ac.MST_BLOOD_EXAM_NAME + " name";
				sql = sql + " on info.format=name.format and info.code=name.info";
				sql = sql + " where format.delete_date is null and info.delete_date is null and name.delete_date is null";
				sql = sql + " order by format.code,info.code,name.code";

				// The master comes through ConnectionString2, while the history queries in this
				// class use ConnectionString1.
				System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(sql, global::w.ac.ConnectionString2);
				adapter.Fill(this.BloodTestTable);
			} catch (Exception exception) {
				ProjectData.SetProjectError(exception);
				Exception ex = exception;
				System.Windows.Forms.MessageBox.Show(System.Reflection.MethodBase.GetCurrentMethod().Name + " Error :" + ex.Message);
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// The table is filled for the current ben id before wra runs.
		/// </summary>
		private void ReloadBloodExamHistory()
		{
			this.LoadBloodExamHistory(this.CurrentKarte.w);
			this.wra();
		}

		/// <summary>
		/// Uses the same join as LoadBenExamHistory but with TBL_BLOOD_EXAM and an explicit ben_id.
		/// </summary>
		private void LoadBloodExamHistory(int ben_id)
		{
			this.BloodExamTable.Clear();
			try {
				string sql = "";
				sql = sql + "Select * from " + global::w.ac.TBL_CONSULT_HISTORY + " A";
				sql = sql + " inner join " + global::w.ac.TBL_BLOOD_EXAM + " B";
				sql = sql + " on A.ben_id=" + Conversions.ToString(ben_id);
				sql = sql + " and A.ben_exam_id = B.ben_exam_id and A.delete_date is null and B.delete_date is null";

				System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(sql, global::w.ac.ConnectionString1);
				adapter.Fill(this.BloodExamTable);
			} catch (Exception exception) {
				ProjectData.SetProjectError(exception);
				Exception ex = exception;
				// Only fixed text is shown, so the exception's own message is not displayed.
				System.Windows.Forms.MessageBox.Show("検査履歴取得エラー");
				ProjectData.ClearProjectError();
			}
		}

		private void EmptyEventHandler2(object sender, System.EventArgs e)
		{
		}

		private void EmptyMouseHandler(object sender, System.Windows.Forms.MouseEventArgs e)
		{
		}

		/// <summary>
		/// Before a click changes a check box, stores the sel_check state of the pressed row, and
		/// of its node's children, in RecordedCheck and RecordedChildChecks.
		/// </summary>
		private void Grid_BeforeMouseDown(object sender, C1.Win.C1FlexGrid.BeforeMouseDownEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid f = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
			int row = f.MouseRow;
			int col = f.MouseCol;

			// MouseRow is 0 for the header row and negative off the rows, so only data rows are
			// recorded.
			if (row <= 0) {
				return;
			}

			// When xet reports the Standard product type, nothing is recorded.
			if (global::w.EtcFunction.xet() == global::w.ac.ProductType.Standard) {
				return;
			}

			int col_index = f.Cols["sel_check"].Index;

			this.RecordedCheck = f.GetCellCheck(row, col_index);

			//子ノードのチェック状態を記録しておく
			C1.Win.C1FlexGrid.Node node = f.Rows[row].Node;
			// The children are read from the Children rows directly below the pressed row, in
			// order. RecordedChildChecks is only cleared here, so a childless row leaves the
			// earlier list in place.
			if (node.Children > 0) {
				this.RecordedChildChecks.Clear();
				checked {
					int n = node.Children - 1;
					for (int r = 0; r <= n; r++) {
						C1.Win.C1FlexGrid.CheckEnum ch = f.GetCellCheck((row + 1) + r, col_index);
						this.RecordedChildChecks.Add(ch);
					}
				}
			}
		}

		/// <summary>
		/// Only cells in the current row's tmp_criteria and sel_criteria_check columns are
		/// restyled: "&lt;" gets CriteriaBelowStyle, "&gt;" gets CriteriaAboveStyle, and any other
		/// value is drawn normally.
		/// </summary>
		private void CriteriaGrid_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
			if (e.Row == grid.Row && (e.Col == grid.Cols["tmp_criteria"].Index | e.Col == grid.Cols["sel_criteria_check"].Index)) {
				object v = grid[grid.Row, grid.Cols["tmp_criteria"].Index];
				if (Operators.ConditionalCompareObjectEqual(v, "<", false)) {
					e.Style = grid.Styles[FormConsultHistory.CriteriaBelowStyle];
				} else if (Operators.ConditionalCompareObjectEqual(v, ">", false)) {
					e.Style = grid.Styles[FormConsultHistory.CriteriaAboveStyle];
				} else {
					e.DrawCell();
				}
			}
		}

		public string GetTypicalDispName(string typicalname)
		{
			return this.wuh(typicalname);
		}

		/// <summary>
		/// Returns -1 when the value is below its limit, 1 when it is above, and 0 otherwise. mode
		/// is joined with "lower" or "upper" to name a BloodTestTable column, so it must be a
		/// prefix from LoadBloodTestMaster's aliases, such as blood_test_normal_value_.
		/// </summary>
		private int GetRangeMark(string val, int code, string mode)
		{
			int result_mark = 0;
			if (Operators.CompareString(mode, "", false) == 0) {
				return 0;
			} else {
				// Removes full-width and half-width comparison signs, so "＞12.5" becomes "12.5".
				val = val.Replace("＞", "").Replace(">", "");
				val = val.Replace("＜", "").Replace("<", "");
				val = val.Replace("＝", "").Replace("=", "");
				val = val.Replace("≦", "").Replace("≧", "");
				val = val.Replace("≤", "").Replace("≥", "");
				// Narrow turns full-width digits into half-width, for example "１２" into "12", so
				// that IsNumeric accepts them.
				val = Strings.StrConv(val, VbStrConv.Narrow);
				if (Versioned.IsNumeric(val) == false) {
					return 0;
				} else {
					double dbl_val = Conversions.ToDouble(val);

					System.Data.DataRow[] sr;
					// The code has to exist in BloodTestTable, because sr[0] raises an exception
					// when nothing matches.
					sr = this.BloodTestTable.Select("blood_test_code=" + Conversions.ToString(code));
					System.Data.DataRow r = sr[0];

					// The local named upper holds the mode+"lower" column and lower holds
					// mode+"upper". A value under the first gives -1 and a value over the second
					// gives 1. With limits 5 and 10, the value 12 gives 1.
					string upper;
					if (Information.IsDBNull(r[mode + "lower"]) == false) {
						upper = Conversions.ToString(r[mode + "lower"]);
					} else {
						upper = "";
					}
					string lower;
					if (Information.IsDBNull(r[mode + "upper"]) == false) {
						lower = Conversions.ToString(r[mode + "upper"]);
					} else {
						lower = "";
					}
					if (Versioned.IsNumeric(upper) || Versioned.IsNumeric(lower)) {
						if ((Versioned.IsNumeric(upper) && Versioned.IsNumeric(lower))) {
							if (dbl_val < Conversions.ToDouble(upper)) {
								result_mark = -1;
							} else if (dbl_val > Conversions.ToDouble(lower)) {
								result_mark = 1;
							}
						} else if ((Operators.CompareString(upper, "", false) == 0 & Versioned.IsNumeric(lower))) {
							if (dbl_val > Conversions.ToDouble(lower)) {
								result_mark = 1;
							}
						} else if ((Versioned.IsNumeric(upper) & Operators.CompareString(lower, "", false) == 0)) {
							if (dbl_val < Conversions.ToDouble(upper)) {
								result_mark = -1;
							}
						}
					} else {
						result_mark = 0;
					}
					return result_mark;
				}
			}
		}

		/// <summary>
		/// Maps each upper/lower column pair of the current row to a criteria number from 1 to 7
		/// (dog max, ave and min, then cat max, ave and min, then zoo max). Other columns get no
		/// owner drawing.
		/// </summary>
		private void RangeGrid_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid f = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
			if (e.Row == f.Row) {
				int col = e.Col;
				if (col == f.Cols["dog_max_upper"].Index || col == f.Cols["dog_max_lower"].Index) {
					this.ApplyCriteriaStyle(f, e, 1);

				} else if (col == f.Cols["dog_ave_upper"].Index || col == f.Cols["dog_ave_lower"].Index) {
					this.ApplyCriteriaStyle(f, e, 2);

				} else if (col == f.Cols["dog_min_upper"].Index || col == f.Cols["dog_min_lower"].Index) {
					this.ApplyCriteriaStyle(f, e, 3);

				} else if (col == f.Cols["cat_max_upper"].Index || col == f.Cols["cat_max_lower"].Index) {
					this.ApplyCriteriaStyle(f, e, 4);

				} else if (col == f.Cols["cat_ave_upper"].Index || col == f.Cols["cat_ave_lower"].Index) {
					this.ApplyCriteriaStyle(f, e, 5);

				} else if (col == f.Cols["cat_min_upper"].Index || col == f.Cols["cat_min_lower"].Index) {
					this.ApplyCriteriaStyle(f, e, 6);

				} else if (col == f.Cols["zoo_max_upper"].Index || col == f.Cols["zoo_max_lower"].Index) {
					this.ApplyCriteriaStyle(f, e, 7);

				}
			}
		}

		/// <summary>
		/// Reads "tmp_criteria" plus n in the current row, for example tmp_criteria4 for n = 4, and
		/// styles the cell the way CriteriaGrid_OwnerDrawCell does.
		/// </summary>
		private void ApplyCriteriaStyle(C1.Win.C1FlexGrid.C1FlexGrid f, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e, int n)
		{
			object v = f[f.Row, f.Cols["tmp_criteria" + Conversions.ToString(n)].Index];

			if (Operators.ConditionalCompareObjectEqual(v, "<", false)) {
				e.Style = f.Styles[FormConsultHistory.NumberedCriteriaBelowStyle];
			} else if (Operators.ConditionalCompareObjectEqual(v, ">", false)) {
				e.Style = f.Styles[FormConsultHistory.NumberedCriteriaAboveStyle];
			} else {
				e.DrawCell();
			}
		}

		/// <summary>
		/// Returns a new two-element array of empty strings whatever i and dspname are.
		/// </summary>
		private string[] CreateEmptyResult(int i, string dspname)
		{
			string[] arResult = {
				"",
				""
			};

			return arResult;
		}

		/// <summary>
		/// The query is sorted by blood_exam_id descending, so a is called for the highest id
		/// first.
		/// </summary>
		private void ProcessBloodExamHistory()
		{
			System.Collections.Generic.List<int> list = new System.Collections.Generic.List<int>();
			string sqlcmd = "";
			sqlcmd += "select ";
			sqlcmd += "blood_exam_id as kensa_id";
			sqlcmd += " from ";
			sqlcmd += global::w.ac.TBL_BLOOD_EXAM + " B";
			sqlcmd += ",";
			sqlcmd += global::w.ac.TBL_CONSULT_HISTORY + " A";
			sqlcmd += " where ";
			sqlcmd += "A.ben_id=" + Conversions.ToString(this.CurrentKarte.w);
			sqlcmd += " and A.ben_exam_id = B.ben_exam_id";
			sqlcmd += " order by blood_exam_id desc";
			// All ids are copied into the list first, so the adapter and its table are released
			// before any call to a.
			using (System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(sqlcmd, global::w.ac.ConnectionString1)) {
				System.Data.DataTable data_table = new System.Data.DataTable();
				adapter.Fill(data_table);
				foreach (System.Data.DataRow row in data_table.Rows) {
					list.Add(Conversions.ToInteger(row["kensa_id"]));
				}
			}
			foreach (int kensa_id in list) {
				this.a(global::w.ac.TBL_BLOOD_EXAM_DATA, kensa_id);
			}
		}

		private C1.Win.C1Chart.ChartDataSeries c1_data_series { get; set; }

		/// <summary>
		/// Maps the control's top-left corner to this form's client coordinates through screen
		/// coordinates, then offsets it by the window frame and caption sizes.
		/// </summary>
		private System.Drawing.Point GetControlLocation(System.Windows.Forms.Control control)
		{
			//タイトルバーの高さを求める
			var titleBarHeight = System.Windows.Forms.SystemInformation.CaptionHeight;
			//フレームの幅を求める
			var frameWidth = System.Windows.Forms.SystemInformation.FrameBorderSize.Width;
			//下辺を太らせている場合の太さを求める
			var borderSize = System.Windows.Forms.SystemInformation.BorderSize;

			// Example: frame width 4 and border width 1 give totalLeft 6. With a caption height of
			// 23, a control at client (10, 20) yields (16, 49).
			int totalLeft = checked(frameWidth + (borderSize.Width * 2));
			System.Drawing.Point p = this.PointToClient(control.PointToScreen(new System.Drawing.Point(0, 0)));
			// ウィンドウ左上位置の設定
			var totalPoint = checked(new System.Drawing.Point(p.X + totalLeft, p.Y + titleBarHeight + totalLeft));

			return totalPoint;
		}

		/// <summary>
		/// The ben_id argument goes into the blood_test_code condition, and the listed ids are
		/// OR-ed on blood_exam_id. Values that do not parse as double, including DBNull, are
		/// skipped, so the array can be shorter than the row count.
		/// </summary>
		private double[] GetBloodExamValues(int ben_id, System.Collections.Generic.List<int> kensa_id_list)
		{
			string sqlcmd = "select ";
			sqlcmd += "blood_exam_data";
			sqlcmd += " from ";
			sqlcmd += global::w.ac.TBL_BLOOD_EXAM_DATA;
			sqlcmd += " where ";
			sqlcmd += "blood_test_code=" + Conversions.ToString(ben_id);
			sqlcmd += " and (";
			// For ids [7, 9] the clause becomes "( blood_exam_id=7 or  blood_exam_id=9)". The list
			// needs at least one id, or the brackets are left empty.
			checked {
				int n = kensa_id_list.Count - 1;
				for (int i = 0; i <= n; i++) {
					if (i != 0) {
						sqlcmd += " or ";
					}
					sqlcmd += " blood_exam_id=" + Conversions.ToString(kensa_id_list[i]);
				}
			}
			sqlcmd += ")";
			System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(sqlcmd, global::w.ac.ConnectionString1);
			System.Data.DataTable dt = new System.Data.DataTable();
			adapter.Fill(dt);
			System.Collections.Generic.List<double> list = new System.Collections.Generic.List<double>();
			checked {
				int n2 = dt.Rows.Count - 1;
				double num;
				for (int j = 0; j <= n2; j++) {
					// The query has no ORDER BY, so the values keep the order in which the server
					// returns rows.
					if (double.TryParse(Conversions.ToString(dt.Rows[j][0]), out num)) {
						list.Add(num);
					}
				}
			}
			double[] src = list.ToArray();
			return src;
		}

		/// <summary>
		/// Collects the distinct, non-empty blood_test_format_code values for the given exam ids.
		/// </summary>
		private string[] GetFormatCodes(System.Collections.Generic.List<int> kensa_id_list)
		{
			System.Collections.Generic.List<string> list = new System.Collections.Generic.List<string>();
			System.Text.StringBuilder stringBuilder;
			try {
				stringBuilder = new System.Text.StringBuilder();
				stringBuilder.Append(" select distinct blood_test_format_code");
				System.Text.StringBuilder stringBuilder2 = stringBuilder;
				string[] value = new string[] {
					" from ",
					global::w.ac.TBL_BLOOD_EXAM,
					",",
					global::w.ac.TBL_CONSULT_HISTORY,
					" where "
				};
				stringBuilder2.Append(string.Concat(value));
				stringBuilder.Append("(");
				checked {
					int n = kensa_id_list.Count - 1;
					for (int i = 0; i <= n; i++) {
						if (i != 0) {
							stringBuilder.Append(" or ");
						}
						stringBuilder.Append(" blood_exam_id=" + Conversions.ToString(kensa_id_list[i]));
					}
				}
				stringBuilder.Append(") ");
				System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(stringBuilder.ToString(), global::w.ac.ConnectionString1);
				System.Data.DataTable dt = new System.Data.DataTable();
				adapter.Fill(dt);
				checked {
					int n2 = dt.Rows.Count - 1;
					for (int j = 0; j <= n2; j++) {
						string item = Conversions.ToString(dt.Rows[j]["blood_test_format_code"]);
						// Empty codes are dropped, and a code that is already listed is not added
						// again.
						if (Operators.CompareString(item, "", false) != 0 & (j == 0 || !list.Contains(item))) {
							list.Add(item);
						}
					}
				}
				// When no code is found, the result is a single "" element. An exception before
				// this point skips that step and can return an empty array.
				if (list.Count == 0) {
					list.Add("");
				}
			} catch (Exception exception) {
				ProjectData.SetProjectError(exception);
				Exception ex = exception;
				System.Windows.Forms.MessageBox.Show(ex.Message);
				ProjectData.ClearProjectError();
			}
			string[] src = list.ToArray();
			return src;
		}

		/// <summary>
		/// Shows the graph panel, sets GraphRequested and enables TimerGraph; this handler draws
		/// nothing itself.
		/// </summary>
		private void OnGraphRequested(object sender, System.EventArgs e)
		{
			this.ShowGraphPanel(true);
			this.GraphRequested = true;
			this.TimerGraph.Enabled = true;
		}

		public void SelectKensaDateTime(int kensa_id)
		{
			this.w1cc(kensa_id);
		}

		private void EmptyEventHandler3(object sender, System.EventArgs e)
		{
		}
	}
}
