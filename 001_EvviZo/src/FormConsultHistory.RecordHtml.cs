/*
 * Builds the HTML fragments of a consultation-history view by filling template strings with values
 * from in-memory DataTables or database queries, always keyed by a HOSP_NO value. Most templates
 * are read from the first row of TemplateTable; if that read fails the error is swallowed and the
 * template stays empty. Each per-record builder finds its row, replaces placeholder tags, then
 * either strips heading blocks through RemoveHeadingBlocks when bArrange is true or passes a kind
 * value and the id to TagHeadingLinks. List builders join one fragment per id with a
 * StringBuilder, and BuildSteroidHtml sorts tagged "tag,id" strings into groups and nests their
 * fragments inside an outer template.
 */
using global::g;
using global::Peaks;
using global::w;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Drawing.Printing;
using System.IO.Ports;
using System.Management;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
		/// <summary>
		/// Every fragment starts from the same cleaned MAIN_COMMENT template; string Replace
		/// returns a new string, so each call to BuildTreatmentHtml fills its own copy.
		/// </summary>
		private string BuildTreatmentListHtml(List<int> list, bool bArrange)
		{
			StringBuilder stringBuilder = new StringBuilder();
			string text = "";
			// When TemplateTable has no rows or the column cannot be read, the exception is
			// discarded and the template stays "", so rendering continues instead of throwing.
			try
			{
				text = Conversions.ToString(this.TemplateTable.Rows[0]["MAIN_COMMENT"]);
			}
			catch (Exception ex)
			{
				// Setting and then at once clearing the project error resets the Visual Basic Err
				// state, so the failed read leaves no trace.
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			text = CleanTemplate(text);
			// The list is reordered by OrderBloodExamIds before rendering, so the output order follows OrderBloodExamIds and
			// not the caller's list.
			list = OrderBloodExamIds(list);
			// The bounds are inclusive: a list of 3 ids visits indexes 0, 1 and 2, and an empty
			// list gives an upper bound of -1, so the loop ends before its first pass.
			int num = 0;
			int num2 = list.Count - 1;
			int num3 = num;
			while (true)
			{
				int num4 = num3;
				int num5 = num2;
				if (num4 > num5)
				{
					break;
				}
				int num6 = list[num3];
				stringBuilder.Append(this.BuildTreatmentHtml(num6, text, bArrange));
				num3++;
			}
			string result = stringBuilder.ToString();
			return result;
		}

		/// <summary>
		/// Only the first BloodExamTable row whose HOSP_NO equals nSeq is used; with no match the
		/// id contributes "" to the joined output.
		/// </summary>
		private string BuildTreatmentHtml(int nSeq, string sTemplate, bool bArrange)
		{
			DataRow[] array = this.BloodExamTable.Select("HOSP_NO = " + Conversions.ToString(nSeq));
			string result;
			if (array.Length == 0)
			{
				result = "";
			}
			else
			{
				DataRow dataRow = array[0];
				object value;
				if (!Information.IsDBNull(dataRow["TREATMENT"]))
				{
					value = Conversions.ToString(dataRow["TREATMENT"]);
				}
				else
				{
					// A null TREATMENT is replaced by the value returned from kk.zqj().
					value = kk.zqj();
				}
				string text = (string)value;
				// Replace substitutes every occurrence of the tag, not only the first.
				sTemplate = sTemplate.Replace("<TREATMENT>", text);
				if (bArrange)
				{
					this.RemoveHeadingBlocks(ref sTemplate);
				}
				else
				{
					this.TagHeadingLinks(ref sTemplate, this.BloodExamKind, nSeq);
				}
				result = sTemplate;
			}
			return result;
		}

		/// <summary>
		/// Unlike the other builders, this one queries the database directly and reads the rows for
		/// the hospital number in ascending PART_SEQ order. Only the first row, the one with the
		/// lowest PART_SEQ, is used, and its PART_NOW flag chooses between the values and items
		/// builders. In non-arrange mode no heading links are tagged here.
		/// </summary>
		private string BuildFilariaExamHtml(int nHospNo, bool bArrange)
		{
			string empty = "";
			string result;
			try
			{
				DataTable dataTable = new DataTable();
				try
				{
					string selectCommandText = "SELECT * FROM " + ac.TBL_FILA_EXAM + " " + "WHERE HOSP_NO = " + Conversions.ToString(nHospNo) + " " + "ORDER BY PART_SEQ ASC";
					SqlDataAdapter selectCommand = new SqlDataAdapter(selectCommandText, ac.ConnectionString1);
					try
					{
						// The adapter is disposed in the finally block even when Fill throws.
						selectCommand.Fill(dataTable);
					}
					finally
					{
						if (selectCommand != null)
						{
							((IDisposable)selectCommand).Dispose();
						}
					}
					// Returning here still runs the outer finally block, so the table is disposed
					// on the empty path as well.
					if (dataTable.Rows.Count == 0)
					{
						result = "";
						return result;
					}
					DataRow dataRow = dataTable.Rows[0];
					// Conversions.ToBoolean throws on a DBNull PART_NOW, and the outer catch
					// rethrows that exception to the caller.
					if (Conversions.ToBoolean(dataRow["PART_NOW"]))
					{
						empty = this.BuildFilaExamValuesHtml(nHospNo, dataRow);
					}
					else
					{
						empty = this.BuildFilaExamItemsHtml(nHospNo, dataRow);
					}
				}
				finally
				{
					if (dataTable != null)
					{
						((IDisposable)dataTable).Dispose();
					}
				}
				if (bArrange)
				{
					this.RemoveHeadingBlocks(ref empty);
				}
				result = empty;
			}
			catch (Exception ex)
			{
				// Unlike the template reads, this failure is recorded and rethrown rather than
				// swallowed.
				ProjectData.SetProjectError(ex);
				throw;
			}
			return result;
		}

		/// <summary>
		/// Builds the caution block from the first NekoExamTable row for the hospital number, using
		/// the CAUTION template. Each of the three nullable fields becomes "" when null.
		/// </summary>
		private string BuildCautionHtml(int nHospNo, bool bArrange)
		{
			DataRow[] array = this.NekoExamTable.Select("HOSP_NO = " + Conversions.ToString(nHospNo));
			string result;
			if (array.Length == 0)
			{
				result = "";
			}
			else
			{
				string text = "";
				try
				{
					text = Conversions.ToString(this.TemplateTable.Rows[0]["CAUTION"]);
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				text = CleanTemplate(text);
				DataRow dataRow = array[0];
				string text2 = "";
				string text2_ = "";
				string text2_2 = "";
				if (!Information.IsDBNull(dataRow["ERASED_CNT"]))
				{
					text2 = Conversions.ToString(dataRow["ERASED_CNT"]);
				}
				else
				{
					text2 = "";
				}
				if (!Information.IsDBNull(dataRow["ANTIBIOTICS"]))
				{
					text2_ = Conversions.ToString(dataRow["ANTIBIOTICS"]);
				}
				else
				{
					text2_ = "";
				}
				if (!Information.IsDBNull(dataRow["ON_WEEK"]))
				{
					text2_2 = Conversions.ToString(dataRow["ON_WEEK"]);
				}
				else
				{
					text2_2 = "";
				}
				text = text.Replace("<ERASED_CNT>", text2);
				// The length of ANTIBIOTICS picks the placeholder. For example, "abc" (3
				// characters) fills <BEFORE_ANTIBIOTICS> as is, while "abcdef" (6) fills
				// <BEFORE_ANTIBIOTICS_POPUP> with "*abcdef". The placeholder that is not chosen is
				// left untouched by this method.
				if (text2_.Length < 5)
				{
					text = text.Replace("<BEFORE_ANTIBIOTICS>", text2_);
				}
				else
				{
					text = text.Replace("<BEFORE_ANTIBIOTICS_POPUP>", "*" + text2_);
				}
				text = text.Replace("<AFTER_TREAT_DAY_CNT>", text2_2);
				if (bArrange)
				{
					this.RemoveHeadingBlocks(ref text);
				}
				else
				{
					this.TagHeadingLinks(ref text, this.NekoExamKind, nHospNo);
				}
				result = text;
			}
			return result;
		}

		/// <summary>
		/// Reads the CAUTION template and passes it to BuildExamHtml as the text to fill, with
		/// NyoExamKind selecting the enterotoxin branch for each id.
		/// </summary>
		private string BuildEnterotoxinExamListHtml(List<int> list, bool bArrange)
		{
			StringBuilder stringBuilder = new StringBuilder();
			string text = "";
			try
			{
				text = Conversions.ToString(this.TemplateTable.Rows[0]["CAUTION"]);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			text = CleanTemplate(text);
			int num = 0;
			int num2 = list.Count - 1;
			int num3 = num;
			while (true)
			{
				int num4 = num3;
				int num5 = num2;
				if (num4 > num5)
				{
					break;
				}
				int num6 = list[num3];
				stringBuilder.Append(this.BuildExamHtml(num6, this.NyoExamKind, text, bArrange));
				num3++;
			}
			string result = stringBuilder.ToString();
			return result;
		}

		/// <summary>
		/// Identical to the enterotoxin list except that BenExamKind selects the ear-exam branch of
		/// BuildExamHtml.
		/// </summary>
		private string BuildEarExamListHtml(List<int> list, bool bArrange)
		{
			StringBuilder stringBuilder = new StringBuilder();
			string text = "";
			try
			{
				text = Conversions.ToString(this.TemplateTable.Rows[0]["CAUTION"]);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			text = CleanTemplate(text);
			int num = 0;
			int num2 = list.Count - 1;
			int num3 = num;
			while (true)
			{
				int num4 = num3;
				int num5 = num2;
				if (num4 > num5)
				{
					break;
				}
				int num6 = list[num3];
				stringBuilder.Append(this.BuildExamHtml(num6, this.BenExamKind, text, bArrange));
				num3++;
			}
			string result = stringBuilder.ToString();
			return result;
		}

		/// <summary>
		/// Only the first row of the supplied table is read. The ETC template starts with every
		/// symptom label, and each false flag removes its label's block through RemoveBlock, so
		/// only the flagged symptoms remain.
		/// </summary>
		private string BuildSymptomHtml(DataTable dataTable, bool bArrange)
		{
			string result;
			if (dataTable.Rows.Count == 0)
			{
				result = "";
			}
			else
			{
				string text = "";
				try
				{
					text = Conversions.ToString(this.TemplateTable.Rows[0]["ETC"]);
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				text = CleanTemplate(text);
				DataRow dataRow = dataTable.Rows[0];
				// Conversions.ToBoolean throws on a DBNull flag, and nothing in this method
				// catches that.
				if (!Conversions.ToBoolean(dataRow["FEVER"]))
				{
					this.RemoveBlock(ref text, "発熱、");
				}
				if (!Conversions.ToBoolean(dataRow["EMESIS"]))
				{
					this.RemoveBlock(ref text, "嘔吐、");
				}
				if (!Conversions.ToBoolean(dataRow["COUGH"]))
				{
					this.RemoveBlock(ref text, "咳、");
				}
				if (!Conversions.ToBoolean(dataRow["DISCHARGE"]))
				{
					this.RemoveBlock(ref text, "鼻水、");
				}
				if (!Conversions.ToBoolean(dataRow["WEIGTH_CHANGE"]))
				{
					this.RemoveBlock(ref text, "体重変動、");
				}
				if (!Conversions.ToBoolean(dataRow["FEED"]))
				{
					this.RemoveBlock(ref text, "食欲、");
				}
				if (!Conversions.ToBoolean(dataRow["DRINK"]))
				{
					this.RemoveBlock(ref text, "飲水量、");
				}
				if (!Conversions.ToBoolean(dataRow["URINE"]))
				{
					this.RemoveBlock(ref text, "尿量、");
				}
				if (bArrange)
				{
					this.RemoveHeadingBlocks(ref text);
				}
				else
				{
					// The id for heading links comes from the row's own HOSP_NO column rather than
					// from a parameter.
					int hospNo = Conversions.ToInteger(dataTable.Rows[0]["HOSP_NO"]);
					this.TagHeadingLinks(ref text, this.mzd, hospNo);
				}
				result = text;
			}
			return result;
		}

		/// <summary>
		/// The template parameter holds the exam kind and selects the branch, while sEtc is the
		/// text being filled. The comparison is a binary, case-sensitive string compare. A kind
		/// that has a branch but no matching row returns "".
		/// </summary>
		private string BuildExamHtml(int nHospNo, string template, string sEtc, bool bArrange)
		{
			string value = "";
			string value2 = "";
			string key = template;
			DataRow[] array;
			string result;
			if (Operators.CompareString(key, this.NyoExamKind, false) == 0)
			{
				value = "エンテロトキシン検査";
				array = this.NyoExamTable.Select("HOSP_NO = " + Conversions.ToString(nHospNo));
				if (array.Length > 0)
				{
					object obj;
					// A null WHOLE_AND_PUS leaves the comment empty; otherwise the flag picks
					// between the values from kk.alzf() and kk.alzg().
					if (!Information.IsDBNull(array[0]["WHOLE_AND_PUS"]))
					{
						if (!Conversions.ToBoolean(array[0]["WHOLE_AND_PUS"]))
						{
							obj = kk.alzf();
						}
						else
						{
							obj = kk.alzg();
						}
					}
					else
					{
						obj = "";
					}
					value2 = (string)obj;
				}
				else
				{
					result = "";
					return result;
				}
			}
			else if (Operators.CompareString(key, this.BenExamKind, false) == 0)
			{
				value = "外耳検査";
				DataRow[] array2 = this.BenExamTable.Select("HOSP_NO = " + Conversions.ToString(nHospNo));
				if (array2.Length > 0)
				{
					object obj;
					// HAS_MARK is converted without a DBNull check, so a null value throws here.
					if (!Conversions.ToBoolean(array2[0]["HAS_MARK"]))
					{
						obj = kk.alzf();
					}
					else
					{
						obj = kk.alzg();
					}
					value2 = (string)obj;
				}
				else
				{
					result = "";
					return result;
				}
			}
			else
			{
				// Any kind matching neither exam kind gets fixed name and comment strings and
				// needs no table row.
				value = "Detail04";
				value2 = "Description Detail04";
			}
			sEtc = sEtc.Replace("<EXAM_NAME>", value);
			sEtc = sEtc.Replace("<COMMENT>", value2);
			if (bArrange)
			{
				this.RemoveHeadingBlocks(ref sEtc);
			}
			else
			{
				this.TagHeadingLinks(ref sEtc, template, nHospNo);
			}
			result = sEtc;
			return result;
		}

		/// <summary>
		/// Each entry is read as comma-separated text with the id in its second field. Four passes
		/// sort the entries by which kk tag they contain, and an entry containing several tags is
		/// counted in each matching group. The first three groups keep every match and are
		/// reordered when they hold more than one id; the fourth keeps only the first match.
		/// </summary>
		private string BuildSteroidHtml(List<string> listItemTagComplete, int nHospNo, bool bArrange)
		{
			string result;
			if (listItemTagComplete.Count == 0)
			{
				result = "";
			}
			else
			{
				List<int> list = new List<int>();
				List<int> list2 = new List<int>();
				List<int> list3 = new List<int>();
				// -1 marks that no immunotherapy entry was found.
				int num = -1;
				int num2 = 0;
				int num3 = listItemTagComplete.Count - 1;
				int num4 = num2;
				while (true)
				{
					int num5 = num4;
					int num6 = num3;
					if (num5 > num6)
					{
						break;
					}
					if (listItemTagComplete[num4].Contains((string)kk.amzf()))
					{
						// Element [1] of the split is the id: for "<tag>,42" it is 42. An entry
						// with no comma throws an index error, and a non-numeric second field
						// throws a cast error.
						list.Add(Conversions.ToInteger(Strings.Split(listItemTagComplete[num4], ",", -1, CompareMethod.Binary)[1]));
					}
					num4++;
				}
				if (list.Count > 1)
				{
					list = getVvpCode(list);
				}
				int num7 = 0;
				int num8 = listItemTagComplete.Count - 1;
				int num9 = num7;
				while (true)
				{
					int num10 = num9;
					int num11 = num8;
					if (num10 > num11)
					{
						break;
					}
					if (listItemTagComplete[num9].Contains((string)kk.anup()))
					{
						list2.Add(Conversions.ToInteger(Strings.Split(listItemTagComplete[num9], ",", -1, CompareMethod.Binary)[1]));
					}
					num9++;
				}
				if (list2.Count > 1)
				{
					list2 = getPhpCode(list2);
				}
				int num12 = 0;
				int num13 = listItemTagComplete.Count - 1;
				int num14 = num12;
				while (true)
				{
					int num15 = num14;
					int num16 = num13;
					if (num15 > num16)
					{
						break;
					}
					if (listItemTagComplete[num14].Contains((string)kk.anuq()))
					{
						list3.Add(Conversions.ToInteger(Strings.Split(listItemTagComplete[num14], ",", -1, CompareMethod.Binary)[1]));
					}
					num14++;
				}
				if (list3.Count > 1)
				{
					list3 = this.getPinCode(list3);
				}
				int num17 = 0;
				int num18 = listItemTagComplete.Count - 1;
				int num19 = num17;
				while (true)
				{
					int num20 = num19;
					int num21 = num18;
					if (num20 > num21)
					{
						break;
					}
					if (listItemTagComplete[num19].Contains((string)kk.anur()))
					{
						// Breaking here keeps only the first immunotherapy entry; any later ones
						// are ignored.
						num = Conversions.ToInteger(Strings.Split(listItemTagComplete[num19], ",", -1, CompareMethod.Binary)[1]);
						break;
					}
					num19++;
				}
				// When no entry matched any tag, the whole section is omitted.
				if (list.Count == 0 && list2.Count == 0 && list3.Count == 0 && num == -1)
				{
					result = "";
				}
				else
				{
					string text = "";
					try
					{
						text = Conversions.ToString(this.TemplateTable.Rows[0]["STEROID_LIST"]);
					}
					catch (Exception ex)
					{
						ProjectData.SetProjectError(ex);
						ProjectData.ClearProjectError();
					}
					text = CleanTemplate(text);
					string oldValue = text;
					// The image source is assembled from kk pieces, mzj and the nHospNo parameter,
					// not from any id in the list.
					string newValue = (string)kk.ansp() + this.mzj + (string)kk.aazi() + Conversions.ToString(nHospNo) + (string)kk.anuu();
					text = oldValue.Replace("<IMG_SRC_CARTE_BODY_CATEGORY_NAIKA_01>", newValue);
					StringBuilder stringBuilder = new StringBuilder();
					string text2 = "";
					try
					{
						text2 = Conversions.ToString(this.TemplateTable.Rows[0]["STEROID_HISTORY_LIST"]);
					}
					catch (Exception ex2)
					{
						ProjectData.SetProjectError(ex2);
						Exception ex3 = ex2;
						ProjectData.ClearProjectError();
					}
					// The one cleaned STEROID_HISTORY_LIST template is shared by the three history
					// list builders; immunotherapy loads its own template instead.
					text2 = CleanTemplate(text2);
					if (list.Count > 0)
					{
						// Fragments are appended in a fixed order: vaccine, steroid medicine,
						// ointment, then immunotherapy, whatever the order of the entries.
						stringBuilder.Append(this.BuildAllergyVaccineListHtml(list, text2, bArrange));
					}
					if (list2.Count > 0)
					{
						stringBuilder.Append(this.BuildSteroidMedicineListHtml(list2, text2, bArrange));
					}
					if (list3.Count > 0)
					{
						stringBuilder.Append(this.BuildOintmentListHtml(list3, text2, bArrange));
					}
					if (num != -1)
					{
						stringBuilder.Append(this.BuildImmunotherapyHtml(num, bArrange));
					}
					// All group fragments are nested inside the outer template at
					// <TEMPLATE_STEROID>.
					text = text.Replace("<TEMPLATE_STEROID>", stringBuilder.ToString());
					result = text;
				}
			}
			return result;
		}

		private string BuildAllergyVaccineListHtml(List<int> list, string stringSteroidHistory, bool bArrange)
		{
			StringBuilder stringBuilder = new StringBuilder();
			int num = 0;
			int num2 = list.Count - 1;
			int num3 = num;
			while (true)
			{
				int num4 = num3;
				int num5 = num2;
				if (num4 > num5)
				{
					break;
				}
				int nHospNo = list[num3];
				stringBuilder.Append(this.BuildAllergyVaccineHtml(nHospNo, stringSteroidHistory, bArrange));
				num3++;
			}
			string result = stringBuilder.ToString();
			return result;
		}

		/// <summary>
		/// Fills one history row from the first VaccineTable match. ANTI_ITCH_TYPE values 1 and 2
		/// take the configured vaccine names with ALLERGY_VAC_NOTES, the value ac.ph takes a fixed
		/// label, and anything else takes another fixed label.
		/// </summary>
		private string BuildAllergyVaccineHtml(int nHospNo, string stringSteroidHistory, bool bArrange)
		{
			DataRow[] array = this.VaccineTable.Select("HOSP_NO = " + Conversions.ToString(nHospNo));
			string result;
			if (array.Length == 0)
			{
				result = "";
			}
			else
			{
				DataRow dataRow = array[0];
				int num = -1;
				string value = "";
				string text = "";
				string text2 = "";
				checked
				{
					// A value that is null or not numeric becomes -1 and falls through to the
					// final branch.
					if (Versioned.IsNumeric(dataRow["ANTI_ITCH_TYPE"]))
					{
						num = Conversions.ToInteger(dataRow["ANTI_ITCH_TYPE"]);
					}
					else
					{
						num = -1;
					}
					int num2 = num;
					if (num2 == 1)
					{
						value = ac.VAC_TYPE1_NAME;
						if (!Information.IsDBNull(dataRow["ALLERGY_VAC_NOTES"]))
						{
							text = Conversions.ToString(dataRow["ALLERGY_VAC_NOTES"]);
						}
						else
						{
							text = "";
						}
					}
					else if (num2 == 2)
					{
						value = ac.VAC_TYPE2_NAME;
						if (!Information.IsDBNull(dataRow["ALLERGY_VAC_NOTES"]))
						{
							text = Conversions.ToString(dataRow["ALLERGY_VAC_NOTES"]);
						}
						else
						{
							text = "";
						}
					}
					else if (num2 == ac.ph)
					{
						value = "市販薬";
						// A null or nonzero STEROID_MEDICINE_TRIAL gives one fixed text, and only
						// 0 gives the other.
						if (Information.IsDBNull(dataRow["STEROID_MEDICINE_TRIAL"]))
						{
							text = "なし";
						}
						else if (Conversions.ToInteger(dataRow["STEROID_MEDICINE_TRIAL"]) == 0)
						{
							text = "市販薬";
						}
						else
						{
							text = "なし";
						}
					}
					else
					{
						value = "その他";
						text = "サプリ等";
					}
					// Notes are cut to fit 271 pixels in the kk.ygp() font at size 13. If the full
					// text is wider, prefixes are measured one character longer each time until
					// one exceeds 271, and the text becomes that prefix minus its last character.
					// For example, if 19 characters measure 268 and 20 measure 275, the first 19
					// are kept. A first character already wider than 271 leaves "".
					Font font = new Font((string)kk.ygp(), 13f);
					int num3 = Conversions.ToInteger(Math.Round((double)EtcFunction.GetTextPixel(text, font)));
					if (num3 > 271)
					{
						int num4 = 0;
						int num5 = text.Length - 1;
						int num6 = num4;
						while (true)
						{
							int num7 = num6;
							int num8 = num5;
							if (num7 > num8)
							{
								break;
							}
							string text3 = text.Substring(0, num6 + 1);
							num3 = Conversions.ToInteger(Math.Round((double)EtcFunction.GetTextPixel(text3, font)));
							if (num3 > 271)
							{
								text = text3.Substring(0, text3.Length - 1);
								break;
							}
							num6++;
						}
					}
					string text4;
					if (!Information.IsDBNull(dataRow["STEROID_HISTORY_MEMO"]))
					{
						text4 = Conversions.ToString(dataRow["STEROID_HISTORY_MEMO"]);
					}
					else
					{
						text4 = "";
					}
					text2 = text4;
					// The three kk tags are the name, notes and memo slots shared with the
					// steroid-medicine and ointment builders.
					stringSteroidHistory = stringSteroidHistory.Replace((string)kk.anuh(), value);
					stringSteroidHistory = stringSteroidHistory.Replace((string)kk.anui(), text);
					stringSteroidHistory = stringSteroidHistory.Replace((string)kk.anuj(), text2);
					if (bArrange)
					{
						this.RemoveHeadingBlocks(ref stringSteroidHistory);
					}
					else
					{
						this.TagHeadingLinks(ref stringSteroidHistory, this.VacKind, nHospNo);
					}
					result = stringSteroidHistory;
				}
			}
			return result;
		}

		private string BuildSteroidMedicineListHtml(List<int> list, string stringSteroidHistory, bool bArrange)
		{
			StringBuilder stringBuilder = new StringBuilder();
			int num = 0;
			int num2 = list.Count - 1;
			int num3 = num;
			while (true)
			{
				int num4 = num3;
				int num5 = num2;
				if (num4 > num5)
				{
					break;
				}
				int nHospNo = list[num3];
				stringBuilder.Append(this.BuildSteroidMedicineHtml(nHospNo, stringSteroidHistory, bArrange));
				num3++;
			}
			string result = stringBuilder.ToString();
			return result;
		}

		/// <summary>
		/// Builds a steroid-medicine history row from the first FilariaTable match, putting
		/// WITH_WATER_NOTES and SIDE_EFFECTS_NOTES into the shared slots.
		/// </summary>
		private string BuildSteroidMedicineHtml(int nHospNo, string stringSteriod, bool bArrange)
		{
			DataRow[] array = this.FilariaTable.Select("HOSP_NO = " + Conversions.ToString(nHospNo));
			string result;
			if (array.Length == 0)
			{
				result = "";
			}
			else
			{
				DataRow dataRow = array[0];
				string text = "";
				string text2 = "";
				bool flag = false;
				if (!Information.IsDBNull(dataRow["WITH_WATER_NOTES"]))
				{
					text = Conversions.ToString(dataRow["WITH_WATER_NOTES"]);
				}
				else
				{
					text = "";
				}
				if (!Information.IsDBNull(dataRow["SIDE_EFFECTS_NOTES"]))
				{
					text2 = Conversions.ToString(dataRow["SIDE_EFFECTS_NOTES"]);
				}
				else
				{
					text2 = "";
				}
				// STEROID_SIDE_EFFECTS has no DBNull check, so a null value throws here.
				flag = Conversions.ToBoolean(dataRow["STEROID_SIDE_EFFECTS"]);
				stringSteriod = stringSteriod.Replace((string)kk.anuh(), "ステロイド薬");
				stringSteriod = stringSteriod.Replace((string)kk.anui(), text);
				stringSteriod = stringSteriod.Replace((string)kk.anuj(), text2);
				if (bArrange)
				{
					this.RemoveHeadingBlocks(ref stringSteriod);
				}
				else
				{
					// In non-arrange mode the adverse-reaction marker is removed when the flag is
					// false and kept when it is true. In arrange mode it is never touched.
					if (!flag)
					{
						stringSteriod = stringSteriod.Replace("<DISPLAY_IF_ADVERSE_REACTIONS_EXIST>", "");
					}
					this.TagHeadingLinks(ref stringSteriod, this.FilaKind, nHospNo);
				}
				result = stringSteriod;
			}
			return result;
		}

		private string BuildOintmentListHtml(List<int> list, string stringSteroidHistory, bool bArrange)
		{
			StringBuilder stringBuilder = new StringBuilder();
			int num = 0;
			int num2 = list.Count - 1;
			int num3 = num;
			while (true)
			{
				int num4 = num3;
				int num5 = num2;
				if (num4 > num5)
				{
					break;
				}
				int nHospNo = list[num3];
				stringBuilder.Append(this.BuildOintmentHtml(nHospNo, stringSteroidHistory, bArrange));
				num3++;
			}
			string result = stringBuilder.ToString();
			return result;
		}

		/// <summary>
		/// Builds an ointment history row from the first NomiTable match, using OINTMENT_NOTES and
		/// SIDE_EFFECTS_NOTES as its two notes.
		/// </summary>
		private string BuildOintmentHtml(int nHospNo, string stringSteroidHistory, bool bArrange)
		{
			DataRow[] array = this.NomiTable.Select("HOSP_NO = " + Conversions.ToString(nHospNo));
			string result;
			if (array.Length == 0)
			{
				result = "";
			}
			else
			{
				DataRow dataRow = array[0];
				string text = "";
				string text2 = "";
				string text3;
				if (!Information.IsDBNull(dataRow["OINTMENT_NOTES"]))
				{
					text3 = Conversions.ToString(dataRow["OINTMENT_NOTES"]);
				}
				else
				{
					text3 = "";
				}
				text = text3;
				string text4;
				if (!Information.IsDBNull(dataRow["SIDE_EFFECTS_NOTES"]))
				{
					text4 = Conversions.ToString(dataRow["SIDE_EFFECTS_NOTES"]);
				}
				else
				{
					text4 = "";
				}
				text2 = text4;
				stringSteroidHistory = stringSteroidHistory.Replace((string)kk.anuh(), "外用薬");
				stringSteroidHistory = stringSteroidHistory.Replace((string)kk.anui(), text);
				stringSteroidHistory = stringSteroidHistory.Replace((string)kk.anuj(), text2);
				if (bArrange)
				{
					this.RemoveHeadingBlocks(ref stringSteroidHistory);
				}
				else
				{
					// Unlike the steroid-medicine row, the adverse-reaction marker is always
					// removed here in non-arrange mode, with no flag check.
					stringSteroidHistory = stringSteroidHistory.Replace("<DISPLAY_IF_ADVERSE_REACTIONS_EXIST>", "");
					this.TagHeadingLinks(ref stringSteroidHistory, this.NomiKind, nHospNo);
				}
				result = stringSteroidHistory;
			}
			return result;
		}

		/// <summary>
		/// Builds the immunotherapy block from the first KyokenTable row, using its own
		/// TEMPLATE_IMMUNOTHERAPY template rather than the shared history template.
		/// </summary>
		private string BuildImmunotherapyHtml(int nHospNo, bool bArrange)
		{
			DataRow[] array = this.KyokenTable.Select("HOSP_NO = " + Conversions.ToString(nHospNo));
			string result;
			if (array.Length == 0)
			{
				result = "";
			}
			else
			{
				string text = "";
				try
				{
					text = Conversions.ToString(this.TemplateTable.Rows[0]["TEMPLATE_IMMUNOTHERAPY"]);
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				text = CleanTemplate(text);
				DataRow dataRow = array[0];
				string text2 = "";
				string text3 = "";
				string text4 = "";
				string text5 = "";
				string text6;
				if (!Information.IsDBNull(dataRow["IMMUNOTHERAPY_INJ_FREQUENCY"]))
				{
					text6 = Conversions.ToString(dataRow["IMMUNOTHERAPY_INJ_FREQUENCY"]);
				}
				else
				{
					text6 = "";
				}
				text2 = text6;
				string text7;
				if (!Information.IsDBNull(dataRow["IMMUNOTHERAPY_WEEK_TIME"]))
				{
					text7 = Conversions.ToString(dataRow["IMMUNOTHERAPY_WEEK_TIME"]);
				}
				else
				{
					text7 = "";
				}
				text3 = text7;
				// The INJ flag yields "<!--" and the ORAL flag yields "-->".
				if (Conversions.ToBoolean(dataRow["IS_IMMUNOTHERAPY_INFO_INJ"]))
				{
					text4 = "<!--";
				}
				else
				{
					text4 = "";
				}
				if (Conversions.ToBoolean(dataRow["IS_IMMUNOTHERAPY_INFO_ORAL"]))
				{
					text5 = "-->";
				}
				else
				{
					text5 = "";
				}
				// <IMMUNOTHERAPY_START_MONTH> receives the IMMUNOTHERAPY_INJ_FREQUENCY value, and
				// <IMMUNOTHERAPY_INJ_FREQUENCY> receives IMMUNOTHERAPY_WEEK_TIME.
				text = text.Replace("<IMMUNOTHERAPY_START_MONTH>", text2);
				text = text.Replace("<IMMUNOTHERAPY_INJ_FREQUENCY>", text3);
				// The markers are crossed: "-->" goes to the INJ placeholder and "<!--" to the
				// ORAL one. When both flags are true and the ORAL placeholder comes first in the
				// template, the text between them becomes an HTML comment. When only one flag is
				// true, a lone marker is emitted.
				text = text.Replace("<HTML_IF_IMMUNOTHERAPY_INFO_INJ>", text5);
				text = text.Replace("<HTML_IF_IMMUNOTHERAPY_INFO_ORAL>", text4);
				if (bArrange)
				{
					this.RemoveHeadingBlocks(ref text);
				}
				else
				{
					this.TagHeadingLinks(ref text, this.KyokenKind, nHospNo);
				}
				result = text;
			}
			return result;
		}

		/// <summary>
		/// Requires a VitalTable row for the hospital number but loads its template by querying the
		/// database on each call. There is no bArrange parameter, so headings are always tagged,
		/// using myy.
		/// </summary>
		private string BuildOralAllergyHtml(int nHospNo)
		{
			DataRow[] array = this.VitalTable.Select("HOSP_NO = " + Conversions.ToString(nHospNo));
			string result;
			if (array.Length == 0)
			{
				result = "";
			}
			else
			{
				SqlDataAdapter sqlDataAdapter = new SqlDataAdapter("SELECT * FROM " + ac.wG + (string)kk.yqa(), ac.ConnectionString2);
				string text;
				DataTable dataTable;
				try
				{
					dataTable = new DataTable();
					sqlDataAdapter.Fill(dataTable);
					// An empty query result throws on Rows[0]; unlike the TemplateTable reads,
					// nothing here catches it.
					text = Conversions.ToString(dataTable.Rows[0]["ORAL_ALLE_TEMPLATE"]);
				}
				finally
				{
					if (sqlDataAdapter != null)
					{
						((IDisposable)sqlDataAdapter).Dispose();
					}
				}
				text = CleanTemplate(text);
				string oldValue = text;
				// The image source is built from kk pieces, mze and the hospital number.
				string newValue = (string)kk.ansp() + this.mze + (string)kk.aazi() + Conversions.ToString(nHospNo) + (string)kk.antx();
				text = oldValue.Replace("<IMG_SRC_CARTE_BODY_CATEGORY_ALLERGY_DERMATO_01>", newValue);
				// Headings are tagged before the notes are inserted, so the note text is never
				// processed by TagHeadingLinks.
				this.TagHeadingLinks(ref text, this.myy, nHospNo);
				string value = "";
				// A null COMMENT_ORAL_ALLE or COMMENT_SPEC_ALLE gives an empty string. The
				// specific-allergy comment stays empty when SoapTable has no row.
				string text3 = Information.IsDBNull(array[0]["COMMENT_ORAL_ALLE"]) ? "" : Conversions.ToString(array[0]["COMMENT_ORAL_ALLE"]);
				DataRow[] array2 = this.SoapTable.Select("HOSP_NO = " + Conversions.ToString(nHospNo));
				if (array2.Length > 0)
				{
					value = Information.IsDBNull(array2[0]["COMMENT_SPEC_ALLE"]) ? "" : Conversions.ToString(array2[0]["COMMENT_SPEC_ALLE"]);
				}
				text = text.Replace("<VARCHAR_ORAL_ALLE_NOTES>", text3);
				text = text.Replace("<VARCHAR_SPEC_ALLE_NOTES>", value);
				result = text;
			}
			return result;
		}
	}
}
