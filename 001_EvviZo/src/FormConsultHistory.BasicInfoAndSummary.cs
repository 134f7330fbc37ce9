/*
 * Opens the basic-info and inquiry edit dialogs for the current chart, and builds the chart's
 * display text from template strings held in TemplateTable. Before either dialog opens, the
 * license is checked, and the cached row is compared with a fresh database read so that a stale or
 * vanished row stops the edit. BuildConsultHtml assembles one record's sections in a fixed order,
 * some of them gated by HistoryFilterShown flags. The section builders take template text from the
 * first TemplateTable row and fill placeholders, so LoadTemplateTable must run before them or they
 * fall back to empty text. The string helpers locate marker strings and then insert link pieces
 * at, or cut spans out of, the surrounding text.
 */
using System;
using System.Collections.Generic;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using kk = g.kk;

namespace EvviZo
{
	public partial class FormConsultHistory : System.Windows.Forms.Form
	{
		/// <summary>
		/// Handler for the basic-info dialog. The handler calls wtk and exits without opening the
		/// dialog in three cases: the cache is empty while the database reports a row, the stored
		/// and fresh values of column kk.anxk differ, or the database row is gone. If the dialog
		/// returns OK, wtk is called again.
		/// </summary>
		private void BLastDayCheck_Click(object NotUsed, EventArgs e)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// カルテ
			System.Data.DataRow dr = null;
			// 篩にかけられたデータがなければ初期登録
			if (BasicInfoTable.Rows.Count == 0)
			{
				// An empty cache is checked against the database. A scalar result above zero means
				// the database and the form disagree, so the handler shows a message instead of
				// opening a blank dialog.
				using (var scDelete = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					scDelete.Open();
					using (var cmd = new System.Data.SqlClient.SqlCommand(kk.yxz() + global::w.ac.Z + kk.ypz() + CurrentKarte.w + kk.yqa(), scDelete))
					{
						if (Conversions.ToInteger(cmd.ExecuteScalar()) > 0)
						{
							System.Windows.Forms.MessageBox.Show((string)kk.anxh(), (string)kk.anxi(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk);
							this.wtk();
							return;
						}
						else
						{
							// Opening the dialog with a null row is the path taken when neither
							// the cache nor the database has a matching row.
							dr = null;
						}
					}
				}
			}
			// 排他チェック
			else
			{
				// Only the first cached row is used, both as the row given to the dialog and as
				// the source of the timestamp compared below.
				dr = BasicInfoTable.Rows[0];
				using (var scExclusive = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					scExclusive.Open();
					var dt = new System.Data.DataTable();
					using (var cmd = new System.Data.SqlClient.SqlCommand(kk.anxj() + global::w.ac.Z + kk.ypz() + CurrentKarte.w + kk.yqa(), scExclusive))
					{
						dt.Load(cmd.ExecuteReader());
					}
					if (dt.Rows.Count > 0)
					{
						string lastUpdateTimestamp = Conversions.ToString(dt.Rows[0][(string)kk.anxk()]);
						// The comparison is binary, because the third argument is false. Any
						// difference in the text, including letter case, blocks the edit.
						if (Operators.CompareString(lastUpdateTimestamp, Conversions.ToString(dr[(string)kk.anxk()]), false) != 0)
						{
							System.Windows.Forms.MessageBox.Show((string)kk.anxl(), (string)kk.anxm(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk);
							this.wtk();
							return;
						}
					}
					else
					{
						// The database no longer returns the row, so the cached copy cannot be
						// edited. This case uses the exclamation icon rather than the asterisk.
						System.Windows.Forms.MessageBox.Show((string)kk.anxn(), (string)kk.anxm(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
						this.wtk();
						return;
					}
				}
			}
			// Reached only when dr is null with no database row, or when the two timestamps match
			// exactly.
			var f = new DialogEkarteBasicInfo(CurrentKarte.w, dr);
			if (f.ShowDialog(this) == System.Windows.Forms.DialogResult.OK)
			{
				this.wtk();
			}
			return;
		}

		/// <summary>
		/// Follows the same check-then-edit sequence as BLastDayCheck_Click, but uses InquiryTable,
		/// table w.ac.I, column kk.anxd and DialogEkarteInquiry. Here the missing-row message uses
		/// the asterisk icon.
		/// </summary>
		private void BSetSickName_Click(object NotUsed, EventArgs e)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			System.Data.DataRow dr = null;
			if (InquiryTable.Rows.Count == 0)
			{
				using (var scDelete = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					scDelete.Open();
					using (var cmd = new System.Data.SqlClient.SqlCommand(kk.yxz() + global::w.ac.I + kk.ypz() + CurrentKarte.w + kk.yqa(), scDelete))
					{
						if (Conversions.ToInteger(cmd.ExecuteScalar()) > 0)
						{
							System.Windows.Forms.MessageBox.Show((string)kk.anxa(), (string)kk.anxb(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk);
							this.wtk();
							return;
						}
						else
						{
							dr = null;
						}
					}
				}
			}
			else
			{
				dr = InquiryTable.Rows[0];
				using (var scExclusive = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					scExclusive.Open();
					var dt = new System.Data.DataTable();
					using (var cmd = new System.Data.SqlClient.SqlCommand(kk.anxc() + global::w.ac.I + kk.ypz() + CurrentKarte.w + kk.yqa(), scExclusive))
					{
						dt.Load(cmd.ExecuteReader());
					}
					if (dt.Rows.Count > 0)
					{
						// The cached value is read before the fresh one, and the two are compared
						// as text, not as times.
						string beforeUpdateTimestamp = Conversions.ToString(dr[(string)kk.anxd()]);
						string lastUpdateTimestamp = Conversions.ToString(dt.Rows[0][(string)kk.anxd()]);
						if (Operators.CompareString(lastUpdateTimestamp, beforeUpdateTimestamp, false) != 0)
						{
							System.Windows.Forms.MessageBox.Show((string)kk.anxe(), (string)kk.anxf(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk);
							this.wtk();
							return;
						}
					}
					else
					{
						System.Windows.Forms.MessageBox.Show((string)kk.anxg(), (string)kk.anxf(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk);
						this.wtk();
						return;
					}
				}
			}
			var f = new DialogEkarteInquiry(CurrentKarte.w, dr);
			if (f.ShowDialog(this) == System.Windows.Forms.DialogResult.OK)
			{
				this.wtk();
			}
			return;
		}

		/// <summary>
		/// Makes three calls in a fixed order. The record number a goes to the first and last
		/// calls, and the field myj goes to the middle one.
		/// </summary>
		private void w3(int a)
		{
			this.w0(a);
			this.wvx(myj);
			this.wV(a);
		}

		/// <summary>
		/// Loads the template row into TemplateTable. On failure a message is shown and TemplateTable stays an empty
		/// table, so readers of it return their defaults.
		/// </summary>
		private void LoadTemplateTable()
		{
			try
			{
				// The new table is assigned before Fill runs, so any earlier template content is
				// dropped even when this load throws.
				TemplateTable = new System.Data.DataTable();
				// Template data is read through ConnectionString2, while the chart queries in this
				// file use ConnectionString1.
				using (var da = new System.Data.SqlClient.SqlDataAdapter(kk.ypv() + global::w.ac.wG + kk.yqa(), global::w.ac.ConnectionString2))
				{
					da.Fill(TemplateTable);
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				System.Windows.Forms.MessageBox.Show(kk.anwu() + ex2.Message, (string)kk.anwv(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Returns column kk.anwq of the first template row. Any exception, such as a missing row
		/// or column, is swallowed and the result stays "".
		/// </summary>
		private string wqr()
		{
			string result = "";
			try
			{
				result = Conversions.ToString(TemplateTable.Rows[0][(string)kk.anwq()]);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
			return result;
		}

		/// <summary>
		/// Same pattern as wqr, but for column kk.anwp.
		/// </summary>
		private string wqu()
		{
			string result = "";
			try
			{
				result = Conversions.ToString(TemplateTable.Rows[0][(string)kk.anwp()]);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
			return result;
		}

		/// <summary>
		/// Builds the chart text for record a. When b is true, each section is included only if its
		/// HistoryFilterShown flag is set. When b is false, every section is included. Sections that return "" are
		/// skipped.
		/// </summary>
		private string BuildConsultHtml(int a, bool b)
		{
			var ret = new System.Text.StringBuilder();
			// Output order is fixed: HistoryFilterShown[0], [1], [5], [6], [3], [4], then [2], which is not index
			// order.
			if (!b || this.HistoryFilterShown[0])
			{
				// The flag b is passed through to each section renderer as well as being used for
				// the gating here.
				string s = this.RenderSingleConsult(a, b);
				if (Operators.CompareString(s, "", false) != 0)
				{
					ret.Append(s);
				}
			}
			if (!b || this.HistoryFilterShown[1])
			{
				string s = this.RenderSummaryConsult(a, b);
				if (Operators.CompareString(s, "", false) != 0)
				{
					ret.Append(s);
				}
			}
			// 受診履歴と結果データ
			var consult = new System.Data.DataTable();
			var consultMemo = new System.Data.DataTable();
			try
			{
				// Both queries run on one connection and one command object. The command text is
				// replaced after the first reader has been loaded, and both queries filter on
				// record a.
				using (var scSelect = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					scSelect.Open();
					var cmdSelect = scSelect.CreateCommand();
					cmdSelect.CommandText = kk.anwm() + global::w.ac.TBL_CONSULT_HISTORY + kk.ahaz() + a + kk.yqa();
					consult.Load(cmdSelect.ExecuteReader());
					cmdSelect.CommandText = kk.ypv() + global::w.ac.oa + kk.ahaz() + a + kk.yqa();
					consultMemo.Load(cmdSelect.ExecuteReader());
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				System.Windows.Forms.MessageBox.Show(kk.anwn() + ex2.Message, (string)kk.aaca(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
				ProjectData.ClearProjectError();
				// A load failure returns "" for the whole record, which discards sections 0 and 1
				// even though they were already appended.
				return "";
			}
			if (consult.Rows.Count > 0 || consultMemo.Rows.Count > 0)
			{
				// Only the first history row is read. A missing row or a DBNull column gives an
				// empty procedure string.
				var drConsult = consult.Rows.Count > 0 ? consult.Rows[0] : null;
				// 診察行動（通常/シニア/予防/薬/栄養）
				string consultProcedures = drConsult is null || Information.IsDBNull(drConsult[(string)kk.anwo()]) ? "" : Conversions.ToString(drConsult[(string)kk.anwo()]);
				if (Operators.CompareString(consultProcedures, "", false) != 0 || consultMemo.Rows.Count > 0)
				{
					var consultProcedureList = new List<string>();
					// リストを作る
					if (Operators.CompareString(consultProcedures, "", false) != 0)
					{
						// The split uses limit -1, so every separator produces an entry. For
						// example, two separators give three entries, including empty ones at
						// either end.
						consultProcedureList.AddRange(Strings.Split(consultProcedures, (string)kk.ypl(), -1, CompareMethod.Binary));
					}
					if (!b || this.HistoryFilterShown[5])
					{
						string s = this.BuildActionMemoHtml(consultProcedureList, consultMemo, a, b);
						if (Operators.CompareString(s, "", false) != 0)
						{
							ret.Append(s);
						}
					}
					if (!b || this.HistoryFilterShown[6])
					{
						string s = this.BuildSteroidHtml(consultProcedureList, a, b);
						if (Operators.CompareString(s, "", false) != 0)
						{
							ret.Append(s);
						}
					}
				}
			}
			if (!b || this.HistoryFilterShown[3])
			{
				string s = this.RenderDetailConsult(a, b);
				if (Operators.CompareString(s, "", false) != 0)
				{
					ret.Append(s);
				}
			}
			if (!b || this.HistoryFilterShown[4])
			{
				string s = this.RenderAttachmentConsult(a, b);
				if (Operators.CompareString(s, "", false) != 0)
				{
					ret.Append(s);
				}
			}
			// Section 2 is placed after sections 3 and 4. It uses the same condition as sections 5
			// and 6: there must be procedure text or memo rows, so it is omitted when the history
			// query found nothing.
			if (consult.Rows.Count > 0 || consultMemo.Rows.Count > 0)
			{
				var drConsult = consult.Rows.Count > 0 ? consult.Rows[0] : null;
				// 診察行動（通常/シニア/予防/薬/栄養）
				string consultProcedures = drConsult is null || Information.IsDBNull(drConsult[(string)kk.anwo()]) ? "" : Conversions.ToString(drConsult[(string)kk.anwo()]);
				if (Operators.CompareString(consultProcedures, "", false) != 0 || consultMemo.Rows.Count > 0)
				{
					var consultProcedureList = new List<string>();
					// リストを作る
					if (Operators.CompareString(consultProcedures, "", false) != 0)
					{
						consultProcedureList.AddRange(Strings.Split(consultProcedures, (string)kk.ypl(), -1, CompareMethod.Binary));
					}
					if (!b || this.HistoryFilterShown[2])
					{
						string s = this.RenderNoteConsult(a, b);
						if (Operators.CompareString(s, "", false) != 0)
						{
							ret.Append(s);
						}
					}
				}
			}
			return ret.ToString();
		}

		/// <summary>
		/// Removes every span that starts at marker kk.acik, then keeps replacing kk.xuu and
		/// kk.aahw with kk.ypq until neither is found.
		/// </summary>
		private string CleanTemplate(string s0)
		{
			string s = s0;
			while (s.IndexOf((string)kk.acik()) > -1)
			{
				int kana_head = s.IndexOf((string)kk.acik());
				// The end marker is searched from the start of the string. Suppose the start
				// marker is at 2 and the end marker ends at 7, so kana_tail is 8. The cut then
				// keeps indices 0–1 and resumes at 9, which also drops the character at 8.
				int kana_tail = s.IndexOf((string)kk.acil()) + ((string)kk.acil()).Length;
				s = s.Substring(0, kana_head) + s.Substring(kana_tail + 1);
			}
			while (s.Contains((string)kk.xuu()))
			{
				s = s.Replace((string)kk.xuu(), (string)kk.ypq());
			}
			while (s.Contains((string)kk.aahw()))
			{
				s = s.Replace((string)kk.aahw(), (string)kk.ypq());
			}
			return s;
		}

		/// <summary>
		/// For each of four markers, finds the last kk.ansu before it and inserts a link piece
		/// right after that kk.ansu. The piece is the marker's link field, the text s and the
		/// number b, joined with kk.aazi. Each search runs on the already modified string, so
		/// earlier inserts shift the later positions correctly.
		/// </summary>
		private void TagHeadingLinks(ref string info, string s, int b)
		{
			int head01 = info.IndexOf((string)kk.abtx());
			if (head01 > 0)
			{
				// For example, if kk.ansu is 4 characters long and its last occurrence before the
				// marker begins at 10, the insertion point is 14.
				int head01_start = info.LastIndexOf((string)kk.ansu(), head01) + ((string)kk.ansu()).Length;
				info = info.Insert(head01_start, kk.anwl() + this.CertificateLink + kk.aazi() + s + kk.aazi() + Conversions.ToString(b) + kk.xua());
			}
			int head02 = info.IndexOf((string)kk.abtz());
			if (head02 > 0)
			{
				int head02_start = info.LastIndexOf((string)kk.ansu(), head02) + ((string)kk.ansu()).Length;
				info = info.Insert(head02_start, kk.anwl() + this.LabelLink + kk.aazi() + s + kk.aazi() + Conversions.ToString(b) + kk.xua());
			}
			int head03 = info.IndexOf((string)kk.abub());
			if (head03 > 0)
			{
				int head03_start = info.LastIndexOf((string)kk.ansu(), head03) + ((string)kk.ansu()).Length;
				info = info.Insert(head03_start, kk.anwl() + this.EditLink + kk.aazi() + s + kk.aazi() + Conversions.ToString(b) + kk.xua());
			}
			int head04 = info.IndexOf((string)kk.abud());
			if (head04 > 0)
			{
				int head04_start = info.LastIndexOf((string)kk.ansu(), head04) + ((string)kk.ansu()).Length;
				info = info.Insert(head04_start, kk.anwl() + this.DeleteLink + kk.aazi() + s + kk.aazi() + Conversions.ToString(b) + kk.xua());
			}
		}

		/// <summary>
		/// For each of four markers, cuts from the last kk.anrz before it through the end of the
		/// next kk.ansa after it. Because Replace is used, every identical copy of that span is
		/// removed, not just the one found.
		/// </summary>
		private void RemoveHeadingBlocks(ref string info)
		{
			int head01 = info.IndexOf((string)kk.abtx());
			if (head01 > 0)
			{
				int head01_start = info.LastIndexOf((string)kk.anrz(), head01);
				int head01_end = info.IndexOf((string)kk.ansa(), head01) + ((string)kk.ansa()).Length;
				info = info.Replace(info.Substring(head01_start, head01_end - head01_start), "");
			}
			int head02 = info.IndexOf((string)kk.abtz());
			if (head02 > 0)
			{
				int head02_start = info.LastIndexOf((string)kk.anrz(), head02);
				int head02_end = info.IndexOf((string)kk.ansa(), head02) + ((string)kk.ansa()).Length;
				info = info.Replace(info.Substring(head02_start, head02_end - head02_start), "");
			}
			int head03 = info.IndexOf((string)kk.abub());
			if (head03 > 0)
			{
				int head03_start = info.LastIndexOf((string)kk.anrz(), head03);
				int head03_end = info.IndexOf((string)kk.ansa(), head03) + ((string)kk.ansa()).Length;
				info = info.Replace(info.Substring(head03_start, head03_end - head03_start), "");
			}
			int head04 = info.IndexOf((string)kk.abud());
			if (head04 > 0)
			{
				int head04_start = info.LastIndexOf((string)kk.anrz(), head04);
				int head04_end = info.IndexOf((string)kk.ansa(), head04) + ((string)kk.ansa()).Length;
				info = info.Replace(info.Substring(head04_start, head04_end - head04_start), "");
			}
		}

		/// <summary>
		/// The cut starts at kk.ansu itself, not after it as in TagHeadingLinks, and runs through
		/// the end of the next kk.ansv.
		/// </summary>
		private void RemoveBlock(ref string info, string s)
		{
			int head = info.IndexOf(s);
			if (head > 0)
			{
				int head_start = info.LastIndexOf((string)kk.ansu(), head);
				int head_end = info.IndexOf((string)kk.ansv(), head) + ((string)kk.ansv()).Length;
				info = info.Replace(info.Substring(head_start, head_end - head_start), "");
			}
		}

		/// <summary>
		/// The search starts at start and the tags are supplied by the caller. Slicing the string
		/// removes only this one span; for example, foreTag at 5 and afterTag ending at 20 leave
		/// indices 0–4 and 20 onward.
		/// </summary>
		private void RemoveBlock(ref string info, string s, int start, string foreTag, string afterTag)
		{
			int head = info.IndexOf(s, start);
			if (head > 0)
			{
				int head_start = info.LastIndexOf(foreTag, head);
				int head_end = info.IndexOf(afterTag, head) + afterTag.Length;
				info = info.Substring(0, head_start) + info.Substring(head_end);
			}
		}

		/// <summary>
		/// Fills the basic-info template with values from dr and returns "" when dr is null. If the
		/// template column cannot be read, the cleanup and replacements below still run on an empty
		/// string, so the result is "".
		/// </summary>
		private string BuildBasicInfoHtml(System.Data.DataRow dr)
		{
			// 基本情報
			if (dr is null)
			{
				return "";
			}
			else
			{

				string ekarteBody = "";
				try
				{
					ekarteBody = Conversions.ToString(this.TemplateTable.Rows[0][(string)kk.anwb()]);
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					Exception ex2 = ex;
					ProjectData.ClearProjectError();
				}
				ekarteBody = CleanTemplate(ekarteBody);
				ekarteBody = ekarteBody.Replace((string)kk.xtt(), "");
				ekarteBody = ekarteBody.Replace((string)kk.abtp(), "");
				// 患者属性情報で置き換え
				string species = "";
				string weight = "";
				string weightUnit = (string)kk.yfw();
				string sex = "";
				string age1 = "";
				string age2 = "";
				if (Versioned.IsNumeric(dr[(string)kk.ahba()]))
				{
					decimal weight01 = Conversions.ToDecimal(dr[(string)kk.ahba()]);
					// Weights strictly between 0 and 1 are shown multiplied by 1000 under unit
					// kk.abul; for example, 0.35 becomes 350 formatted with kk.yfx. Zero, values
					// of 1 or more, and negative values keep unit kk.abuj.
					if (weight01 > 0 & weight01 < 1)
					{
						weightUnit = (string)kk.abul();
						weight = (weight01 * 1000m).ToString((string)kk.yfx());
					}
					else
					{
						weightUnit = (string)kk.abuj();
						// A zero weight, like a non-numeric one, is shown as kk.alju rather than
						// as "0".
						weight = weight01 != 0m ? weight01.ToString((string)kk.yfx()) : (string)kk.alju();
					}
				}
				else
				{
					weightUnit = (string)kk.abuj();
					weight = (string)kk.alju();
				}
				if (Versioned.IsNumeric(dr[(string)kk.anwc()]))
				{
					decimal val01 = Conversions.ToDecimal(dr[(string)kk.anwc()]);
					sex = val01 != 0m ? val01.ToString((string)kk.yfx()) : (string)kk.alju();
				}
				else
				{
					sex = (string)kk.alju();
				}
				if (Versioned.IsNumeric(dr[(string)kk.anwd()]))
				{
					// Both age fields convert through Conversions.ToInteger, which rounds
					// fractional values instead of truncating them. A zero or non-numeric value
					// becomes kk.alju.
					int val01 = Conversions.ToInteger(dr[(string)kk.anwd()]);
					age1 = val01 != 0 ? Conversions.ToString(val01) : (string)kk.alju();
				}
				else
				{
					age1 = (string)kk.alju();
				}
				if (Versioned.IsNumeric(dr[(string)kk.anwe()]))
				{
					int val01 = Conversions.ToInteger(dr[(string)kk.anwe()]);
					age2 = val01 != 0 ? Conversions.ToString(val01) : (string)kk.alju();
				}
				else
				{
					age2 = (string)kk.alju();
				}
				// カルテ本文の患者情報
				ekarteBody = ekarteBody.Replace((string)kk.anwf(), species);
				ekarteBody = ekarteBody.Replace((string)kk.anwg(), weight);
				ekarteBody = ekarteBody.Replace((string)kk.anwh(), weightUnit);
				ekarteBody = ekarteBody.Replace((string)kk.anwi(), sex);
				ekarteBody = ekarteBody.Replace((string)kk.anwj(), age1);
				ekarteBody = ekarteBody.Replace((string)kk.anwk(), age2);
				return ekarteBody;
			}
		}

		/// <summary>
		/// Returns "" when there are no procedures and no memo rows. Otherwise it fills template
		/// column kk.anvx with the sub-sections found among the procedure tokens, followed by the
		/// memo rows.
		/// </summary>
		private string BuildActionMemoHtml(List<string> consultProcedureList, System.Data.DataTable consultMemo, int sn, bool print)
		{
			if (consultProcedureList.Count == 0 && consultMemo.Rows.Count == 0)
			{
				return "";
			}
			var kwList = new List<int>();
			int kcMemoID = -1;
			int ntMemoID = -1;
			var rcMemoIDList = new List<int>();
			var dcMemoIDList = new List<int>();
			{
				int loopTo = consultProcedureList.Count - 1;
				for (int j = 0; j <= loopTo; j++)
				{
					// Markers are tested in a fixed order, and the first one found in a token
					// decides its group; tokens matching none are ignored. The ID is the second
					// field after splitting on kk.zae, so a token whose second field is 12 adds 12
					// to its group. A matching token without a numeric second field throws,
					// because there is no try around this loop.
					if (consultProcedureList[j].Contains((string)kk.anqq()))
					{
						kwList.Add(Conversions.ToInteger(Strings.Split(consultProcedureList[j], (string)kk.zae(), -1, CompareMethod.Binary)[1]));
					}
					else if (consultProcedureList[j].Contains((string)kk.anqn()))
					{
						// These two IDs are single values, so when several tokens match, the last
						// one wins. The other three groups collect every match.
						kcMemoID = Conversions.ToInteger(Strings.Split(consultProcedureList[j], (string)kk.zae(), -1, CompareMethod.Binary)[1]);
					}
					else if (consultProcedureList[j].Contains((string)kk.anqj()))
					{
						ntMemoID = Conversions.ToInteger(Strings.Split(consultProcedureList[j], (string)kk.zae(), -1, CompareMethod.Binary)[1]);
					}
					else if (consultProcedureList[j].Contains((string)kk.anqg()))
					{
						rcMemoIDList.Add(Conversions.ToInteger(Strings.Split(consultProcedureList[j], (string)kk.zae(), -1, CompareMethod.Binary)[1]));
					}
					else if (consultProcedureList[j].Contains((string)kk.anqd()))
					{
						dcMemoIDList.Add(Conversions.ToInteger(Strings.Split(consultProcedureList[j], (string)kk.zae(), -1, CompareMethod.Binary)[1]));
					}
				}
			}
			// Procedure text whose tokens match no marker, together with no memo rows, also yields
			// "".
			if (kwList.Count == 0 && kcMemoID == -1 && ntMemoID == -1 && rcMemoIDList.Count == 0 && dcMemoIDList.Count == 0 && consultMemo.Rows.Count == 0)
			{
				return "";
			}
			else
			{
				string actionMemo = "";
				try
				{
					actionMemo = Conversions.ToString(this.TemplateTable.Rows[0][(string)kk.anvx()]);
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					Exception ex2 = ex;
					ProjectData.ClearProjectError();
				}
				actionMemo = CleanTemplate(actionMemo);
				// The placeholder kk.anvy is replaced with a link piece that combines field mzi
				// and the record number sn, joined with kk.aazi.
				actionMemo = actionMemo.Replace((string)kk.anvy(), kk.ansp() + this.mzi + kk.aazi() + Conversions.ToString(sn) + kk.anvz());
				var memo = new System.Text.StringBuilder();
				// Sub-sections are appended in a fixed order: treatments, filaria, caution,
				// enterotoxin, ear, and then symptoms from the memo rows.
				if (kwList.Count > 0)
				{
					memo.Append(this.BuildTreatmentListHtml(kwList, print));
				}
				if (kcMemoID != -1)
				{
					memo.Append(this.BuildFilariaExamHtml(kcMemoID, print));
				}
				if (ntMemoID != -1)
				{
					memo.Append(this.BuildCautionHtml(ntMemoID, print));
				}
				if (rcMemoIDList.Count > 0)
				{
					memo.Append(this.BuildEnterotoxinExamListHtml(rcMemoIDList, print));
				}
				if (dcMemoIDList.Count > 0)
				{
					memo.Append(this.BuildEarExamListHtml(dcMemoIDList, print));
				}
				if (consultMemo.Rows.Count > 0)
				{
					memo.Append(this.BuildSymptomHtml(consultMemo, print));
				}
				// The combined sub-sections replace placeholder kk.anwa. A template without that
				// placeholder drops them.
				actionMemo = actionMemo.Replace((string)kk.anwa(), memo.ToString());
				return actionMemo;
			}
		}
	}
}
