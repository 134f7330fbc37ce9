/*
 * Computes the insurance share and consumption tax of a sale, and loads the fee (ryokin) master
 * and category tables behind the fee list and category buttons. The payment methods read shared
 * form state (saleRow, insPlanCode, salesDiscount, salesSubtotal, taxRate and the two round-type
 * fields) and apply the sale discount to their item amount in proportion to the subtotal. The
 * lookups run Select on ryokinTable and ryokinCategoryTable, so LoadRyokinMaster and
 * LoadRyokinCategory must have filled them first. pickedRows carries the current selection from
 * the loaders and filters to ShowRyokinList.
 */
using System;
using EvviZo;
using System.Data;
using System.Data.SqlClient;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
namespace w
{
	internal partial class SalesEntryForm : System.Windows.Forms.Form
	{
		//保険負担額（税抜）
		private int CalcInsPaymentExTax(decimal rate)
		{
			int payment = 0;
			decimal amount = wiv();
			// With no discount the amount is truncated; otherwise only the prorated discount is
			// truncated. For example, amount 1000, discount 200 and subtotal 4000 give 1000 - 50 =
			// 950, and rate 0.3 gives 285.
			if (salesDiscount == 0)
			{
				amount = Math.Truncate(amount);
			}
			else
			{
				amount = amount - Math.Truncate(salesDiscount * amount / salesSubtotal);
			}

			decimal total = amount * rate;
			// Only the first character of the plan code picks the rounding: ceiling or round half
			// away from zero. If it matches neither, payment stays 0.
			string head = insPlanCode.Substring(0, 1);
			if (head == (string)global::g.kk.yhg())
			{
				payment = Convert.ToInt32(Math.Ceiling(total));
			}
			else if (head == (string)global::g.kk.yhh())
			{
				payment = Convert.ToInt32(Math.Round(total, 0, MidpointRounding.AwayFromZero));
			}

			int insParam1 = Convert.ToInt32(saleRow[(string)global::g.kk.ahwy()]);
			int insParam2 = Convert.ToInt32(saleRow[(string)global::g.kk.ahwx()]);
			int insParam3 = Convert.ToInt32(saleRow[(string)global::g.kk.ahww()]);
			// The result is capped at the per-day maximum that ClinicSettings gives for this plan
			// and the three sale-row values.
			int max = ClinicSettings.GetInsPaymentMaxByDay(insPlanCode, insParam1, insParam2, insParam3);
			if (payment > max)
			{
				payment = max;
			}
			return payment;
		}

		//保険負担額（税込）
		private int CalcInsPaymentInTax(decimal rate)
		{
			int payment = 0;
			decimal amount = wiv();
			// Tax is added before the rate is applied: 1000 at taxRate 0.1 truncates to 1100, and
			// rate 0.3 gives 330. The discount share is truncated before tax is added.
			if (salesDiscount == 0)
			{
				amount = Math.Truncate(amount * (1 + taxRate));
			}
			else
			{
				decimal discount = Math.Truncate(salesDiscount * amount / salesSubtotal);
				amount = Math.Truncate((amount - discount) * (1 + taxRate));
			}

			decimal total = amount * rate;
			string head = insPlanCode.Substring(0, 1);
			if (head == (string)global::g.kk.yhg())
			{
				payment = Convert.ToInt32(Math.Ceiling(total));
			}
			else if (head == (string)global::g.kk.yhh())
			{
				payment = Convert.ToInt32(Math.Round(total, 0, MidpointRounding.AwayFromZero));
			}

			int insParam1 = Convert.ToInt32(saleRow[(string)global::g.kk.ahwy()]);
			int insParam2 = Convert.ToInt32(saleRow[(string)global::g.kk.ahwx()]);
			int insParam3 = Convert.ToInt32(saleRow[(string)global::g.kk.ahww()]);
			int max = ClinicSettings.GetInsPaymentMaxByDay(insPlanCode, insParam1, insParam2, insParam3);
			if (payment > max)
			{
				payment = max;
			}
			return payment;
		}

		//控除額を差し引いた負担額（税抜）
		private int CalcDeductedPaymentExTax(decimal rate)
		{
			string kind = Convert.ToString(saleRow[(string)global::g.kk.alhp()]);
			int count = Convert.ToInt32(saleRow[(string)global::g.kk.ahwx()]);
			string deduct = Convert.ToString(saleRow[(string)global::g.kk.alhs()]);
			decimal amount = wiv();
			if (salesDiscount != 0)
			{
				// Unlike CalcInsPaymentExTax, the discount share is not truncated; the discounted
				// amount is rounded half away from zero as a whole.
				amount = amount - salesDiscount * amount / salesSubtotal;
			}
			amount = Math.Round(amount, 0, MidpointRounding.AwayFromZero);

			// The deduction applies only when the kind matches, the ahwx count is below 2 and the
			// deduct value is numeric. The result never drops below 0. For example, 950 minus 500
			// at rate 0.3 gives 135.
			if (kind == (string)global::g.kk.yhw() && count < 2 && Information.IsNumeric(deduct))
			{
				amount = amount - Convert.ToDecimal(deduct);
				if (amount < 0)
				{
					amount = 0;
				}
			}
			return Convert.ToInt32(Math.Round(amount * rate, 0, MidpointRounding.AwayFromZero));
		}

		//控除額を差し引いた負担額（税込）
		private int CalcDeductedPaymentInTax(decimal rate)
		{
			string kind = Convert.ToString(saleRow[(string)global::g.kk.alhp()]);
			int count = Convert.ToInt32(saleRow[(string)global::g.kk.ahwx()]);
			string deduct = Convert.ToString(saleRow[(string)global::g.kk.alhs()]);
			decimal taxed = wiv() * (1 + taxRate);
			decimal amount;
			if (salesDiscount == 0)
			{
				amount = FormAccount.RoundOutTax(taxed);
			}
			else
			{
				// With a discount, the discount share is prorated on tax-inclusive bases: the
				// rounded taxed amount over the rounded taxed subtotal. That share is then taxed
				// and passed through RoundOutTax before it is subtracted.
				decimal rounded = FormAccount.RoundOutTax(taxed);
				decimal baseTaxed = Math.Round(salesSubtotal * (1 + taxRate), 0, MidpointRounding.AwayFromZero);
				decimal discount = salesDiscount * Math.Round(taxed, 0, MidpointRounding.AwayFromZero) / baseTaxed;
				amount = rounded - FormAccount.RoundOutTax(discount * (1 + taxRate));
			}

			if (kind == (string)global::g.kk.yhw() && count < 2 && Information.IsNumeric(deduct))
			{
				amount = amount - Convert.ToDecimal(deduct);
				if (amount < 0)
				{
					amount = 0;
				}
			}
			return Convert.ToInt32(Math.Round(amount * rate, 0, MidpointRounding.AwayFromZero));
		}

		//保険負担分を除いた課税対象額の消費税額
		private int CalcTaxAmount(ClinicSettings.TaxType taxType, decimal insAmount)
		{
			if (taxType == ClinicSettings.TaxType.Free)
			{
				return 0;
			}

			decimal taxable = wiu();
			if (taxable == 0)
			{
				return 0;
			}

			// The insurance amount is split in proportion to the taxable part of the total, and
			// tax is charged only on what remains. For example, taxable 800, wjl 200 and insAmount
			// 300 leave 800 - 240 = 560, which gives 56 OutTax at 0.1, or 560 × 0.1 / 1.1 ≈ 50.9
			// before rounding for InTax.
			decimal total = taxable + wjl();
			if (total == 0)
			{
				return 0;
			}

			decimal remain = taxable - insAmount * (taxable / total);
			switch (taxType)
			{
				case ClinicSettings.TaxType.InTax:
					return RoundTax(remain * taxRate / (1 + taxRate), taxType);
				case ClinicSettings.TaxType.OutTax:
					return RoundTax(remain * taxRate, taxType);
				default:
					return 0;
			}
		}

		//消費税の端数処理
		private int RoundTax(decimal tax, ClinicSettings.TaxType taxType)
		{
			// Returns 0 for zero tax, and also when the tax type or round type matches no case,
			// because ret keeps its initial 0.
			if (tax == 0)
			{
				return 0;
			}

			int ret = 0;
			switch (taxType)
			{
				case ClinicSettings.TaxType.InTax:
					switch (inTaxRoundType)
					{
						case ClinicSettings.RoundTypeByInTax.Round:
							ret = Convert.ToInt32(Math.Round(tax, 0, MidpointRounding.AwayFromZero));
							break;
						case ClinicSettings.RoundTypeByInTax.RoundUp:
							ret = Convert.ToInt32(Math.Ceiling(tax));
							break;
						case ClinicSettings.RoundTypeByInTax.RoundDown:
							ret = Convert.ToInt32(Math.Truncate(tax));
							break;
					}
					break;
				case ClinicSettings.TaxType.OutTax:
					// tens is the tax truncated to a multiple of 10. For 57.3, tens is 50:
					// Round_Ten gives 60, RoundDown_Ten gives 50, and FiveRound truncates the
					// remainder 7.3 to a multiple of 5, giving 55.
					decimal tens = Math.Truncate(tax / 10) * 10;
					switch (outTaxRoundType)
					{
						case ClinicSettings.RoundTypeByOutTax.Round_Ten:
							ret = Convert.ToInt32(Math.Round(tax / 10, 0, MidpointRounding.AwayFromZero) * 10);
							break;
						case ClinicSettings.RoundTypeByOutTax.RoundDown_Ten:
							ret = Convert.ToInt32(tens);
							break;
						case ClinicSettings.RoundTypeByOutTax.Round_One:
							ret = Convert.ToInt32(Math.Round(tax, 0, MidpointRounding.AwayFromZero));
							break;
						case ClinicSettings.RoundTypeByOutTax.RoundDown_One:
							ret = Convert.ToInt32(Math.Truncate(tax));
							break;
						case ClinicSettings.RoundTypeByOutTax.FiveRound:
							ret = Convert.ToInt32(Math.Truncate((tax - tens) / 5) * 5 + tens);
							break;
					}
					break;
			}
			return ret;
		}

		private decimal GetExtraAmount(int index)
		{
			return 0m;
		}

		private void RefreshView()
		{
			
		}

		private void LoadRyokinMaster()
		{
			try
			{
				// The table is cleared before loading, so if the query fails it is left empty
				// rather than holding stale rows.
				ryokinTable.Clear();
				using (SqlConnection SQLcnn = new SqlConnection(ac.ConnectionString2))
				{
					SQLcnn.Open();

					SqlCommand SQLcmd = new SqlCommand("SELECT * FROM " + ac.MST_RYOKIN + " ORDER BY 区分, プラン", SQLcnn);
					ryokinTable.Load(SQLcmd.ExecuteReader());
				}

				// The initial selection is every fee row whose F column is non-empty.
				pickedRows = ryokinTable.Select("F" + "<>'' ");
			}
			catch (Exception ex)
			{
				MessageBox.Show("【診療区分一覧読込失敗(9014)】" + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
		}

		private void LoadRyokinCategory()
		{
			try
			{
				ryokinCategoryTable.Clear();
				using (SqlConnection SQLcnn = new SqlConnection(ac.ConnectionString2))
				{
					SQLcnn.Open();

					// Rows are ordered by 区分, so a Select on this table returns them in category
					// order.
					SqlCommand SQLcmd = new SqlCommand("SELECT * FROM " + ac.MST_RYOKIN_CATEGORY+" ORDER BY 区分", SQLcnn);
					ryokinCategoryTable.Load(SQLcmd.ExecuteReader());
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show("【診療区分名称全読込失敗(9014)】" + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
        }

		private void CategoryButton_MouseDown(object C, System.Windows.Forms.MouseEventArgs e)
		{
			try
			{
				System.Windows.Forms.Control hw = (System.Windows.Forms.Control)C;
				// The button's Tag holds its category number. A press within the rightmost 25
				// pixels opens the dropdown; anywhere else lists the fees of that category.
				selectedCategory = Convert.ToInt32(hw.Tag);
				if (e.X >= hw.Width - 25)
				{	//ドロップダウンリストを表示
					// The dropdown opens in screen coordinates just under the button's bottom-left
					// corner, at the button's width.
					Point loc = hw.PointToScreen(new Point(-1, hw.Height - 2));
					List<string[]> jiShubetu = GetCategoryItems(selectedCategory);
					List<string> jiShubetuName = new List<string>();
					List<string> jiShubetuCD = new List<string>();
					for (int j = 0; j < jiShubetu.Count; j++)
					{
						jiShubetuName.Add(jiShubetu[j][0]);
						jiShubetuCD.Add(jiShubetu[j][1]);
					}
					DropDownItems dd = new DropDownItems(loc, hw.Width, jiShubetuName.ToArray(), jiShubetuCD.ToArray());
					// Handling of the chosen item is left to DropDownItems_FormClosed.
					dd.FormClosed += new System.Windows.Forms.FormClosedEventHandler(DropDownItems_FormClosed);
					dd.Show();
				}
				else
				{
					pickedRows = ryokinTable.Select("F" + " = " + selectedCategory);
					ShowRyokinList(pickedRows);
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show("【診療タブ初期化失敗(9015)】" + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
		}

		//''' <summary>指定した診療区分の診療区分名称表のレコードリストを取得する</summary>
		//''' <param name="shubetu">診療区分番号</param>
		//''' <returns>ドロップダウンリスト用リスト</returns>
		private List<string[]> GetCategoryItems(int shubetu)
		{
			List<string[]> ret = new List<string[]>();
			try
			{
				string sql = "SELECT * FROM " + ac.MST_RYOKIN_CATEGORY + " WHERE 区分=" + Convert.ToString(shubetu);
				using (SqlDataAdapter SQLda = new SqlDataAdapter(sql, ac.ConnectionString2))
				{
					System.Data.DataTable hitsuKiji = new System.Data.DataTable();
					SQLda.Fill(hitsuKiji);

					//ドロップダウンリスト用データ　[0]＝DisplayMember [1]＝Value
					if (((bool)(Convert.ToBoolean(hitsuKiji.Rows[0]["対象1"]))))
					{
						foreach (DataRow dr in hitsuKiji.Rows)
						{
							string[] pack = new string[2];
							pack[0] = Convert.ToString(dr["詳"]);
							pack[1] = ((string)(Convert.ToString(dr["項目名称"])));
							ret.Add(pack);
						}
					}
					else
					{
						ret.Add(new string[] { "", Convert.ToString(hitsuKiji.Rows[0]["対象"]) });
					}
				}
			}
			catch (Exception ex)
			{
			}
			return ret;
        }

		private bool ExistsCategory(int num)
		{
			bool blnRet = false;
			try
			{
				using (SqlConnection cn = new SqlConnection(ac.ConnectionString2))
				{
					cn.Open();

					var cmd = cn.CreateCommand();
					cmd.CommandText = ("SELECT COUNT(*) FROM " + ac.MST_RYOKIN_CATEGORY+" WHERE 区分=" + Convert.ToString(num));
					// A nonzero count converts to true, so any number of matching rows means the
					// category exists.
					blnRet = Convert.ToBoolean(cmd.ExecuteScalar());
				}

			}
			catch (Exception ex)
			{
			}
			return blnRet;
		}

		private void SelectRyokinByBranch(int num, int brench)
		{
			if (brench != -1)
			{
				// Codes are built by string concatenation. For num 3 and brench 2, the bounds are
				// 320 and 330, and rows with 320 ≤ F < 330 are selected.
				int syubetu_1 = (Convert.ToInt32((Convert.ToString(num) + Convert.ToString(brench) + 0)));//０補完
				int syubetu_2 = 0;
				if (brench < 9)
				{
					syubetu_2 = (Convert.ToInt32((Convert.ToString(num) + Convert.ToString(brench + 1) + 0)));
				}
				else
				{
					// Branch 9 has no next branch, so the upper bound becomes num followed by 99
					// (399 for num 3) and is inclusive. A brench of -1 selects nothing and leaves
					// pickedRows unchanged.
					syubetu_2 = (Convert.ToInt32((Convert.ToString(num) + "99")));
				}

				if (brench < 9)
				{
					pickedRows = ryokinTable.Select("F" + " >= " + Convert.ToString(syubetu_1) + " AND " + "F" + " < " + Convert.ToString(syubetu_2));
				}
				else
				{
					pickedRows = ryokinTable.Select("F" + " >= " + Convert.ToString(syubetu_1) + " AND " + "F" + " <= " + Convert.ToString(syubetu_2));
				}
				ShowRyokinList(pickedRows);
			}
		}

		private void InitGrid(C1.Win.C1FlexGrid.C1FlexGrid c1FlexHaitaT)
		{
			c1FlexHaitaT.Rows.Fixed = 1;
			c1FlexHaitaT.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row;
			c1FlexHaitaT.AllowMerging =C1.Win.C1FlexGrid.AllowMergingEnum.None;
		}

		private void FormatGrid(C1.Win.C1FlexGrid.C1FlexGrid c1FlexHaitaT)
		{
			try
			{
				c1FlexHaitaT.Rows.Fixed = fixedRowCount;
				// Stripes run in pairs of rows, because rows with i mod 4 of 0 or 1 take the
				// alternate colour and rows with 2 or 3 take the normal colour. This matches the
				// two-row entries merged below.
				for (int i = c1FlexHaitaT.Rows.Fixed; i <= c1FlexHaitaT.Rows.Count - 1; i++)
				{
					//ストライプ
					if ((i % 4 == 0) | (i % 4 == 1))
					{
						c1FlexHaitaT.Rows[i].StyleNew.BackColor = c1FlexHaitaT.Styles.Alternate.BackColor;
					}
					else
					{
						//　行に対する背景色又は特殊背景色を変更
						c1FlexHaitaT.Rows[i].StyleNew.BackColor = c1FlexHaitaT.Styles.Normal.BackColor;
					}
				}

				// With more than four rows, row 3 becomes current and rows 2 and 3 are highlighted
				// as one two-row entry.
				if (c1FlexHaitaT.Rows.Count > 4)
				{
					c1FlexHaitaT.Row = 3;
					c1FlexHaitaT.Rows[2].Style.BackColor = highlightBackColor;		//　行に対する背景色又は特殊背景色を変更
					c1FlexHaitaT.Rows[3].Style.BackColor = highlightBackColor;
				}

				//セルをマージ
				c1FlexHaitaT.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Custom;

				//見出し行のヘッダ
				C1.Win.C1FlexGrid.CellRange c1FlexRing = c1FlexHaitaT.GetCellRange(1, 1, 1, 4);
				c1FlexHaitaT.MergedRanges.Add(c1FlexRing);
				c1FlexRing.Data = "銘柄";
				c1FlexRing.StyleNew.TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter;

				//見出し列を2行ずつマージ
				for (int i = 0; i <= c1FlexHaitaT.Rows.Count - 2; i++)
				{
					if (i % 2 == 0)
					{
						c1FlexRing = c1FlexHaitaT.GetCellRange(i, 0, i + 1, 0);
						c1FlexHaitaT.MergedRanges.Add(c1FlexRing);
					}
				}

				//明細部　奇数行の1～4列をマージ
				for (int i = c1FlexHaitaT.Rows.Fixed; i <= c1FlexHaitaT.Rows.Count - 1; i++)
				{
					// On each odd data row, columns 1 to 4 merge into one cell drawn in
					// detailForeColor.
					if (i % 2 == 1)
					{
						c1FlexRing = c1FlexHaitaT.GetCellRange(i, 1, i, 4);
						c1FlexHaitaT.MergedRanges.Add(c1FlexRing);
						c1FlexRing.StyleNew.ForeColor = detailForeColor;
					}
				}
			}
			catch (Exception ex)
			{
				// Only the message is kept; the original exception type and stack trace are not
				// passed on.
				throw new Exception(ex.Message);
			}
		}

		private string GetInsRyokinNo()
		{
			string aho = "";
			try
			{
				string hokenyaBango = "";
				if (!Information.IsDBNull(saleRow[("ホスコード")]))
				{
					hokenyaBango = Convert.ToString(saleRow[("ホスコード")]);
				}

				if (hokenyaBango != "")
				{
					string insId = ClinicSettings.GetInsIdFromPlanCode(hokenyaBango);
					if (insId != "")
					{

						aho = ClinicSettings.GetInsRyokinNoFromPlanCode(hokenyaBango);

						// The fee number is kept only if it is numeric and between 1 and 5
						// inclusive. For example, "3" is returned, while "7" or a non-numeric
						// value gives an empty string.
						if (!(Information.IsNumeric(aho) && (Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(aho) >= 1 && Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(aho) <= 5)))
						{
							aho = "";
						}
					}
					else
					{
						aho = "";
					}
				}
			}
			catch (Exception ex)
			{
				aho = "";
			}
			return aho;
		}
		
		
		private void btnDispType_Click(object sender, EventArgs e)
		{
			DialogRyokinDispType f = new DialogRyokinDispType();
			// The fee list is rebuilt only when the dialog closes with OK.
			if (f.ShowDialog(this) == DialogResult.OK)
			{
				RefreshRyokinList();
			}
		}

		private string GetCategoryName(int CD)
		{
			string str = "";
			try
            {
				System.Data.DataRow[] dr = ryokinCategoryTable.Select("区分" + "=" + Convert.ToString(CD));
				// An unknown category, or an error, gives an empty string.
				if (dr.Length > 0)
				{
					str = Convert.ToString(dr[0]["項目名称"]);
				}
			}
			catch (Exception ex)
			{
			}
			return str;
		}

		private string GetCategoryNameFromCode(string CD)
		{ 
			// The first character of the code is the category. Unlike GetCategoryName, there is no
			// empty-string fallback, so a code with no matching row throws.
			int keisho = Convert.ToInt32(CD.Substring(0, 1));
			string s = ryokinCategoryTable.Select("区分" + "=" + Convert.ToString(keisho))[0]["項目名称"].ToString();
			return s;
		}

		private string GetBranchItemName(int CD, int brench)
		{
			string str = "";
			try
			{
				System.Data.DataRow[] dr = ryokinCategoryTable.Select("区分" + "=" + Convert.ToString(CD)+" AND "+ "行れ" + "=" + Convert.ToString(brench));
			
				if (dr.Length != 0)
				{
					str = Convert.ToString(dr[0]["項目名称"]);
				}
			}
			catch (Exception ex)
			{
			}
			return str;
		}

		private string GetBranchNameFromCode(string CD)
		{
			// The first two characters of the code are the category and the branch. For example, a
			// code starting with "32" looks up 区分 3 and 行れ 2.
			int keisho = Convert.ToInt32(CD.Substring(0, 1));
			int shours=Convert.ToInt32(CD.Substring(1, 1));
			string s = Convert.ToString(ryokinCategoryTable.Select("区分" + "=" + Convert.ToString(keisho) + " AND " + "行れ" + "=" + Convert.ToString(shours))[0]["項目名称"]);
			return s;
		}
    }
}
