/*
 * Fills the named fields of a C1Report spec-sheet layout from the form's state, sums a sales
 * balance from the database, and works out print margins for the sheet. SetSpecSheetFields is the
 * main path: it sets the title, extra text and date, picks a price type that selects one of the
 * three SetTotalFields methods, then fills the balance, the format-specific fields and the
 * remarks. Every method finds report fields by name through report.Fields and sets Visible, Value,
 * Text, ForeColor or Height on them. The amounts nsb to nsr, and the tables nsa and nsv, are form
 * members that these methods read but never write. GetSpecSheetMargins works in millimetres
 * internally and converts back to hundredths of an inch for the Margins it returns.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;


namespace EvviZo
{
	public partial class FormCustInfo : Form
	{
		private void SetSpecSheetFields(ref C1.C1Report.C1Report report, global::w.SpecSheetSetting setting)
		{
			C1.C1Report.FieldCollection fields = report.Fields;
			string titleText = "";
			// nsa must hold at least one row, because row 0 is read directly. A true flag there
			// seeds the title text; otherwise the title starts empty.
			if (Conversions.ToBoolean(nsa.Rows[0][(string)global::g.kk.yhd()]))
			{
				titleText = (string)global::g.kk.alnj();
			}
			else
			{
				titleText = "";
			}
			IEnumerator rowEnumerator = null;
			DataRow row;
			try
			{
				rowEnumerator = nsa.Rows.GetEnumerator();
				// Only the first row whose flag is false changes anything, because of the break:
				// it appends one of two suffixes to the title, depending on whether the title is
				// still empty, and appends text to the field's Value. If every row has the flag
				// set, nothing is appended.
				while (rowEnumerator.MoveNext())
				{
					row = (DataRow)rowEnumerator.Current;
					if (!Conversions.ToBoolean(row[(string)global::g.kk.yib()]))
					{
						if (Operators.CompareString(titleText, "", false) == 0)
						{
							titleText = titleText + (string)global::g.kk.alnk();
						}
						else
						{
							titleText = titleText + (string)global::g.kk.alnl();
						}
						fields[(string)global::g.kk.alnm()].Value = Conversions.ToString(fields[(string)global::g.kk.alnm()].Value) + (string)global::g.kk.alnn();
						break;
					}
				}
			}
			finally
			{
				if (rowEnumerator is IDisposable)
				{
					(rowEnumerator as IDisposable).Dispose();
				}
			}
			// Text is set after the loop, so it carries the title built above, while the Value
			// changed in the loop is kept separately.
			fields[(string)global::g.kk.alnm()].Text = titleText;
			if (setting.ShowExtraText)
			{
				fields[(string)global::g.kk.alme()].Visible = true;
				fields[(string)global::g.kk.alme()].Value = setting.ExtraText;
			}
			else
			{
				fields[(string)global::g.kk.alme()].Visible = false;
			}
			// The value is assigned even when the field is hidden, so it always carries
			// setting.ExtraText.
			fields[(string)global::g.kk.alme()].Value = setting.ExtraText;
			DateTime printDate = default(DateTime);
			if (setting.ShowDate)
			{
				fields[(string)global::g.kk.almf()].Visible = true;
				// The date is inserted only when setting.Date parses as a date. Otherwise the two
				// texts are joined without it.
				if (DateTime.TryParse(setting.Date, out printDate))
				{
					// Example: with a Date string that parses, the field reads DateTextBefore, a
					// separator, the date in the fixed format, a second string, and then
					// DateTextAfter.
					fields[(string)global::g.kk.almf()].Value = setting.DateTextBefore + (string)global::g.kk.yly() + printDate.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.xtr() + setting.DateTextAfter;
				}
				else
				{
					fields[(string)global::g.kk.almf()].Value = setting.DateTextBefore + (string)global::g.kk.yly() + setting.DateTextAfter;
				}
			}
			else
			{
				fields[(string)global::g.kk.almf()].Visible = false;

			}
            string priceType = (string)global::g.kk.aaki();
			try
			{
				// A non-null nsv decides the price type by itself from its first row. Otherwise
				// nse is compared with nsb - nsc. For example, nsb 10000, nsc 500 and nse 9000
				// give 9000 <= 9500, so nsd > 0 selects the tax-detail type and nsd = 0 selects
				// the simple type. An nse above 9500 selects the standard type.
				if (nsv != null)
				{
					priceType = Conversions.ToString(nsv.Rows[0][(string)global::g.kk.alno()]);

                }
				else if (nse >= 0m)
				{
					if (nse > nsb - nsc)
					{
						priceType = (string)global::g.kk.aaki();

                    }
					else if (nsd > 0m)
					{
						priceType = (string)global::g.kk.aakh();

                    }
					else
					{
						priceType = (string)global::g.kk.aakj();

                    }
				}
				else if (nse != nsb - nsc)
				{
					priceType = (string)global::g.kk.aaki();

                }
				else if (nsd != 0m)
				{
					priceType = (string)global::g.kk.aakh();

                }
				else
				{
					priceType = (string)global::g.kk.aakj();

                }
			}
			catch (Exception ex)
			{
				// Any exception, such as nsv having no rows, is cleared and falls back to the
				// standard type.
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
				priceType = (string)global::g.kk.aaki();

            }
			// The string compare is case-sensitive. Any value that matches none of the three types
			// also gets the standard layout.
			if (Operators.CompareString(priceType, (string)global::g.kk.aaki(), false) == 0)
			{
				SetTotalFieldsStandard(ref report);
			}
			else if (Operators.CompareString(priceType, (string)global::g.kk.aakh(), false) == 0)
			{
				SetTotalFieldsTaxDetail(ref report);
			}
			else if (Operators.CompareString(priceType, (string)global::g.kk.aakj(), false) == 0)
			{
				SetTotalFieldsSimple(ref report);
			}
			else
			{
				SetTotalFieldsStandard(ref report);
			}

			// This reuses the flag from nsa's first row that seeded the title. When it is false,
			// the paper size decides which pair of fields to hide, with B5 portrait and B6
			// landscape treated alike. The yim and yik fields are hidden for every paper size.
			if (!Conversions.ToBoolean(nsa.Rows[0][(string)global::g.kk.yhd()]))
			{
				string paperSize = setting.PaperSize;
				if (Operators.CompareString(paperSize, global::w.ac.A4PORT, false) == 0)
				{
					fields[(string)global::g.kk.alnp()].Visible = false;
					fields[(string)global::g.kk.alnq()].Visible = false;

                }
				else if (Operators.CompareString(paperSize, global::w.ac.B5PORT, false) == 0 || Operators.CompareString(paperSize, global::w.ac.B6LAND, false) == 0)
				{
					fields[(string)global::g.kk.alnr()].Visible = false;
					fields[(string)global::g.kk.aely()].Visible = false;

                }
				fields[(string)global::g.kk.yim()].Visible = false;
				fields[(string)global::g.kk.yik()].Visible = false;

            }
			// These values are written even when the fields were just hidden.
			fields[(string)global::g.kk.yim()].Value = nsg.ToString((string)global::g.kk.yie());
			fields[(string)global::g.kk.yik()].Value = nsh.ToString((string)global::g.kk.yie());
			fields[(string)global::g.kk.alns()].Value = 0.ToString((string)global::g.kk.yie());

            // The branch order sets priority. Carry-over mode wins first. A positive nsi is shown
            // next, under the deposit title. An unpaid nsq or the nsr flag is shown after that.
            // Otherwise the deposit title is shown with zero. In carry-over mode a prefix is added
            // only when nsi is positive, so a negative nsi prints with its own sign.
            if (global::w.ClinicSettings.IsCarryOver())
			{
				fields[(string)global::g.kk.alnt()].Value = global::g.kk.alnu();
				fields[(string)global::g.kk.alns()].Value = (nsi <= 0m ? "" : (string)global::g.kk.yif()) + nsi.ToString((string)global::g.kk.yie());

            }
			else if (nsi > 0m)
			{
				fields[(string)global::g.kk.alnt()].Value = global::w.ClinicSettings.GetDepositTitle();
				fields[(string)global::g.kk.alns()].Value = nsi.ToString((string)global::g.kk.yie());

            }
			else if (nsq > 0m || nsr)
			{
				fields[(string)global::g.kk.alnt()].Value = global::w.ClinicSettings.GetUnpaidTitle();
				fields[(string)global::g.kk.alns()].Value = nsq.ToString((string)global::g.kk.yie());

            }
			else
			{
				fields[(string)global::g.kk.alnt()].Value = global::w.ClinicSettings.GetDepositTitle();
				fields[(string)global::g.kk.alns()].Value = 0.ToString((string)global::g.kk.yie());

            }

            // Format values other than 0 to 3 leave these fields as the report template has them.
            switch (global::w.ClinicSettings.GetSpecSheetFormat())
			{
				case 0:
					{
						fields[(string)global::g.kk.alnv()].Value = nsk.ToString((string)global::g.kk.yie());
						fields[(string)global::g.kk.alnw()].Value = global::g.kk.alnx();
						fields[(string)global::g.kk.alny()].Value = global::g.kk.alnz();
						fields[(string)global::g.kk.aloa()].Value = nsn.ToString((string)global::g.kk.yie());
						fields[(string)global::g.kk.alob()].Value = nso.ToString((string)global::g.kk.yie());

                        break;
					}
				case 1:
					{
						fields[(string)global::g.kk.alnv()].Value = nsk.ToString((string)global::g.kk.yie());
						fields[(string)global::g.kk.alnw()].Value = global::g.kk.aloc();
						fields[(string)global::g.kk.aloa()].Value = nsl.ToString((string)global::g.kk.yie());
						// Example: nsm 0 and nsj 300 print the alod caption with 300. Any nonzero
						// nsm, or nsj <= 0, prints the aloe caption with nsm instead.
						if (nsm == 0m && nsj > 0m)
						{
							fields[(string)global::g.kk.alny()].Value = global::g.kk.alod();
							fields[(string)global::g.kk.alob()].Value = nsj.ToString((string)global::g.kk.yie());

						}
						else
						{
							fields[(string)global::g.kk.alny()].Value = global::g.kk.aloe();
							fields[(string)global::g.kk.alob()].Value = nsm.ToString((string)global::g.kk.yie());

						}

                        break;
					}
				case 2:
					{
						fields[(string)global::g.kk.alnv()].Value = nsl.ToString((string)global::g.kk.yie());
						// A4 portrait gets the taller heights (800/760), and every other paper
						// size gets 640/600. The text fields are kept 40 lower than the two
						// alof/alog fields, then moved with SetZOrder(true).
						if (Operators.CompareString(setting.PaperSize, global::w.ac.A4PORT, false) == 0)
						{
							fields[(string)global::g.kk.alof()].Height = 800d;
							fields[(string)global::g.kk.alog()].Height = 800d;
							fields[(string)global::g.kk.aloh()].Height = 760d;
							fields[(string)global::g.kk.alnv()].Height = 760d;

						}
						else
						{
							fields[(string)global::g.kk.alof()].Height = 640d;
							fields[(string)global::g.kk.alog()].Height = 640d;
							fields[(string)global::g.kk.aloh()].Height = 600d;
							fields[(string)global::g.kk.alnv()].Height = 600d;

						}
						fields[(string)global::g.kk.aloh()].SetZOrder(true);
						fields[(string)global::g.kk.alnv()].SetZOrder(true);
						fields[(string)global::g.kk.alnw()].Visible = false;
						fields[(string)global::g.kk.aloa()].Visible = false;
						fields[(string)global::g.kk.alny()].Visible = false;
						fields[(string)global::g.kk.alob()].Visible = false;
						fields[(string)global::g.kk.aloi()].Visible = false;

                        break;
					}
				case 3:
					{
						fields[(string)global::g.kk.alnv()].Value = nsl.ToString((string)global::g.kk.yie());
						// Like format 2, but only alof and alog are resized, with
						// SetZOrder(false). The aloj and alob fields are shown and given
						// SetZOrder(true), with alob showing nsm.
						if (Operators.CompareString(setting.PaperSize, global::w.ac.A4PORT, false) == 0)
						{
							fields[(string)global::g.kk.alof()].Height = 800d;
							fields[(string)global::g.kk.alog()].Height = 800d;

						}
						else
						{
							fields[(string)global::g.kk.alof()].Height = 640d;
							fields[(string)global::g.kk.alog()].Height = 640d;

						}
						fields[(string)global::g.kk.alof()].SetZOrder(false);
						fields[(string)global::g.kk.alog()].SetZOrder(false);
						fields[(string)global::g.kk.aloh()].SetZOrder(true);
						fields[(string)global::g.kk.alnv()].SetZOrder(true);
						fields[(string)global::g.kk.alnw()].Visible = false;
						fields[(string)global::g.kk.aloa()].Visible = false;
						fields[(string)global::g.kk.aloj()].Visible = true;
						fields[(string)global::g.kk.aloj()].SetZOrder(true);
						fields[(string)global::g.kk.alny()].Visible = false;
						fields[(string)global::g.kk.alob()].Visible = true;
						fields[(string)global::g.kk.alob()].Value = nsm.ToString((string)global::g.kk.yie());
						fields[(string)global::g.kk.alob()].SetZOrder(true);
						fields[(string)global::g.kk.aloi()].Visible = false;

                        break;
					}
			}
			// Clearing the text first stops a previous run's remarks from remaining when both
			// remarks are empty.
			fields[(string)global::g.kk.alok()].Text = "";
			string remarks1 = setting.Remarks1;
			string remarks2 = setting.Remarks2;
			if (Operators.CompareString(remarks1, "", false) != 0)
			{
				fields[(string)global::g.kk.alok()].Text = (string)global::g.kk.alol() + remarks1;
			}
			if (Operators.CompareString(remarks2, "", false) != 0)
			{
				C1.C1Report.Field remarksField = fields[(string)global::g.kk.alok()];
				// The separator is added only when remarks1 was printed. With both set, the text
				// is alol + remarks1 + separator + alom + remarks2. With only remarks2 set, it is
				// alom + remarks2.
				remarksField.Text += (Operators.CompareString(remarks1, "", false) == 0 ? "" : (string)global::g.kk.ypq()) + (string)global::g.kk.alom() + remarks2;
			}
			fields[(string)global::g.kk.alon()].Visible = false;
			fields[(string)global::g.kk.aloo()].Visible = false;
		}

		/// <summary>
		/// Standard layout: the tax-detail fields almn to alms are hidden. With no discount (nsc =
		/// 0), only almx/almy show the amount nsb. With a discount, the amount, the discount and
		/// the net total appear in almt to almy. After either branch, nsd goes in alnb and nse in
		/// alne.
		/// </summary>
		private void SetTotalFieldsStandard(ref C1.C1Report.C1Report report)
		{
			C1.C1Report.FieldCollection fields = report.Fields;
			fields[(string)global::g.kk.almn()].Visible = false;
			fields[(string)global::g.kk.almo()].Visible = false;
			fields[(string)global::g.kk.almp()].Visible = false;
			fields[(string)global::g.kk.almq()].Visible = false;
			fields[(string)global::g.kk.almr()].Visible = false;
			fields[(string)global::g.kk.alms()].Visible = false;
			if (nsc == 0m)
			{
				fields[(string)global::g.kk.almt()].Visible = false;
				fields[(string)global::g.kk.almu()].Visible = false;
				fields[(string)global::g.kk.almv()].Visible = false;
				fields[(string)global::g.kk.almw()].Visible = false;
				fields[(string)global::g.kk.almx()].Visible = true;
				fields[(string)global::g.kk.almx()].Value = global::g.kk.alna();
				fields[(string)global::g.kk.almy()].Visible = true;
				fields[(string)global::g.kk.almy()].ForeColor = Color.Black;
				fields[(string)global::g.kk.almy()].Value = nsb.ToString((string)global::g.kk.yie());

            }
			else
			{
				fields[(string)global::g.kk.almt()].Visible = true;
				fields[(string)global::g.kk.almt()].Value = global::g.kk.alna();
				fields[(string)global::g.kk.almu()].Visible = true;
				fields[(string)global::g.kk.almu()].ForeColor = Color.Black;
				fields[(string)global::g.kk.almu()].Value = nsb.ToString((string)global::g.kk.yie());
				fields[(string)global::g.kk.almv()].Visible = true;
				fields[(string)global::g.kk.almv()].Value = global::g.kk.yjk();
				fields[(string)global::g.kk.almw()].Visible = true;
				fields[(string)global::g.kk.almw()].ForeColor = global::w.ClinicSettings.GetHighlightColor();
				// The discount is shown with the yif prefix in front of the positive nsc value.
				fields[(string)global::g.kk.almw()].Value = (string)global::g.kk.yif() + nsc.ToString((string)global::g.kk.yie());
				fields[(string)global::g.kk.almx()].Visible = true;
				fields[(string)global::g.kk.almx()].Value = global::g.kk.yjo();
				fields[(string)global::g.kk.almy()].Visible = true;
				fields[(string)global::g.kk.almy()].ForeColor = Color.Black;
				// The total is the amount minus the discount, for example 10000 - 500 = 9500. The
				// discount itself is printed with the prefix and the colour from GetHighlightColor.
				decimal total = nsb - nsc;
				fields[(string)global::g.kk.almy()].Value = total.ToString((string)global::g.kk.yie());

            }
			fields[(string)global::g.kk.almz()].Visible = true;
			fields[(string)global::g.kk.almz()].Value = global::g.kk.yjq();
			fields[(string)global::g.kk.alnb()].Visible = true;
			fields[(string)global::g.kk.alnb()].Value = nsd.ToString((string)global::g.kk.yie());
			fields[(string)global::g.kk.alnc()].Visible = true;
			fields[(string)global::g.kk.alnc()].Value = global::g.kk.alnd();
			fields[(string)global::g.kk.alne()].Visible = true;
			fields[(string)global::g.kk.alne()].Value = nse.ToString((string)global::g.kk.yie());
		}

		/// <summary>
		/// Tax-detail layout: the six fields almn to alms are shown, and all ten standard/simple
		/// fields are hidden. This method gives no value to almp or almq, so they show whatever
		/// they already hold.
		/// </summary>
		private void SetTotalFieldsTaxDetail(ref C1.C1Report.C1Report report)
		{
			C1.C1Report.FieldCollection fields = report.Fields;
			fields[(string)global::g.kk.almn()].Visible = true;
			fields[(string)global::g.kk.almo()].Visible = true;
			fields[(string)global::g.kk.almp()].Visible = true;
			fields[(string)global::g.kk.almq()].Visible = true;
			fields[(string)global::g.kk.almr()].Visible = true;
			fields[(string)global::g.kk.alms()].Visible = true;
			fields[(string)global::g.kk.almt()].Visible = false;
			fields[(string)global::g.kk.almv()].Visible = false;
			fields[(string)global::g.kk.almx()].Visible = false;
			fields[(string)global::g.kk.almz()].Visible = false;
			fields[(string)global::g.kk.alnc()].Visible = false;
			fields[(string)global::g.kk.almu()].Visible = false;
			fields[(string)global::g.kk.almw()].Visible = false;
			fields[(string)global::g.kk.almy()].Visible = false;
			fields[(string)global::g.kk.alnb()].Visible = false;
			fields[(string)global::g.kk.alne()].Visible = false;
			// With no discount, the discount caption and value are hidden again after being made
			// visible above.
			if (nsc == 0m)
			{
				fields[(string)global::g.kk.almn()].Visible = false;
				fields[(string)global::g.kk.almo()].Visible = false;

            }
			else
			{
				fields[(string)global::g.kk.almn()].Value = global::g.kk.yjk();
				fields[(string)global::g.kk.almo()].Value = (string)global::g.kk.yif() + nsc.ToString((string)global::g.kk.yie());
				fields[(string)global::g.kk.almo()].ForeColor = global::w.ClinicSettings.GetHighlightColor();

            }
			fields[(string)global::g.kk.almr()].Value = nse.ToString((string)global::g.kk.yie());
			// Display types other than 0 to 2 leave alms with its existing value.
			switch (global::w.ClinicSettings.GetDispTypeTotalPrice())
			{
				case 0:
					{
						string taxRateText = "";
						decimal taxRate = default(decimal);
						// The rate comes from nsv's first row when nsv exists. Otherwise the
						// configured rate is multiplied by 100, so 0.1 becomes 10 before
						// formatting.
						if (nsv != null)
						{
							taxRate = Conversions.ToDecimal(nsv.Rows[0][(string)global::g.kk.alnf()]);
							taxRateText = taxRate.ToString((string)global::g.kk.yfx());

                        }
						else
						{
							taxRate = global::w.ClinicSettings.GetTaxRate() * new decimal(100L);
							taxRateText = taxRate.ToString((string)global::g.kk.yfx());

                        }
						fields[(string)global::g.kk.alms()].Value = (string)global::g.kk.ydb() + taxRateText + (string)global::g.kk.alng();

                        break;
					}
				case 1:
					{
						fields[(string)global::g.kk.alms()].Value = (string)global::g.kk.alnh() + nsf.ToString((string)global::g.kk.yie()) + (string)global::g.kk.ycw();

                        break;
					}
				case 2:
					{
						fields[(string)global::g.kk.alms()].Value = (string)global::g.kk.alni() + nsd.ToString((string)global::g.kk.yie()) + (string)global::g.kk.ycw();

                        break;
					}
			}
		}

		/// <summary>
		/// Simple layout: uses the same fields as the standard layout, one caption/value pair
		/// lower. With no discount, the amount lands in almz/alnb. With a discount, the amount,
		/// discount and net total fill almv to alnb. In both cases alnc/alne show nse. nsd is not
		/// shown by this layout.
		/// </summary>
		private void SetTotalFieldsSimple(ref C1.C1Report.C1Report report)
		{
			C1.C1Report.FieldCollection fields = report.Fields;
			fields[(string)global::g.kk.almn()].Visible = false;
			fields[(string)global::g.kk.almo()].Visible = false;
			fields[(string)global::g.kk.almp()].Visible = false;
			fields[(string)global::g.kk.almq()].Visible = false;
			fields[(string)global::g.kk.almr()].Visible = false;
			fields[(string)global::g.kk.alms()].Visible = false;
			fields[(string)global::g.kk.almt()].Visible = false;
			fields[(string)global::g.kk.almu()].Visible = false;
			if (nsc == 0m)
			{
				fields[(string)global::g.kk.almv()].Visible = false;
				fields[(string)global::g.kk.almw()].Visible = false;
				fields[(string)global::g.kk.almx()].Visible = false;
				fields[(string)global::g.kk.almy()].Visible = false;
				fields[(string)global::g.kk.almz()].Visible = true;
				fields[(string)global::g.kk.almz()].Value = global::g.kk.alna();
				fields[(string)global::g.kk.alnb()].Visible = true;
				fields[(string)global::g.kk.alnb()].ForeColor = Color.Black;
				fields[(string)global::g.kk.alnb()].Value = nsb.ToString((string)global::g.kk.yie());

            }
			else
			{
				fields[(string)global::g.kk.almv()].Visible = true;
				fields[(string)global::g.kk.almv()].Value = global::g.kk.alna();
				fields[(string)global::g.kk.almw()].Visible = true;
				fields[(string)global::g.kk.almw()].ForeColor = Color.Black;
				fields[(string)global::g.kk.almw()].Value = nsb.ToString((string)global::g.kk.yie());
				fields[(string)global::g.kk.almx()].Visible = true;
				fields[(string)global::g.kk.almx()].Value = global::g.kk.yjk();
				fields[(string)global::g.kk.almy()].Visible = true;
				fields[(string)global::g.kk.almy()].ForeColor = global::w.ClinicSettings.GetHighlightColor();
				fields[(string)global::g.kk.almy()].Value = (string)global::g.kk.yif() + nsc.ToString((string)global::g.kk.yie());
				fields[(string)global::g.kk.almz()].Visible = true;
				fields[(string)global::g.kk.almz()].Value = global::g.kk.yjo();
				fields[(string)global::g.kk.alnb()].Visible = true;
				fields[(string)global::g.kk.alnb()].ForeColor = Color.Black;
				// Example: nsb 10000 and nsc 500 print 9500 in alnb, below the amount and the
				// highlighted discount.
				decimal total = nsb - nsc;
				fields[(string)global::g.kk.alnb()].Value = total.ToString((string)global::g.kk.yie());

            }
			fields[(string)global::g.kk.alnc()].Visible = true;
			fields[(string)global::g.kk.alnc()].Value = global::g.kk.alnd();
			fields[(string)global::g.kk.alne()].Visible = true;
			fields[(string)global::g.kk.alne()].ForeColor = Color.Black;
			fields[(string)global::g.kk.alne()].Value = nse.ToString((string)global::g.kk.yie());
		}

		/// <summary>
		/// Builds the query text by concatenating the sales table name, the customer's w value and
		/// salesNo, then fills a DataTable using the first connection string.
		/// </summary>
		private decimal GetSalesBalance(int salesNo)
		{
			decimal balance = default(decimal);
			using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.TBL_SALES + (string)global::g.kk.aaqf() + _customer.w + (string)global::g.kk.almm() + salesNo + (string)global::g.kk.yqa(), global::w.ac.ConnectionString1))
			{
				DataTable table;
				IEnumerator rowEnumerator = null;
				DataRow row;
				try
				{
					table = new DataTable();
					adapter.Fill(table);
					try
					{
						rowEnumerator = table.Rows.GetEnumerator();
						// For each returned row, the balance adds the first two columns and
						// subtracts the third. A value that is not numeric, including DBNull,
						// counts as 0. Example: 1000 + 200 - 300 adds 900. No rows returns 0.
						while (rowEnumerator.MoveNext())
						{
						    row = (DataRow)rowEnumerator.Current;
							decimal sum1 = balance;
							decimal addAmount1 = default(decimal);
							addAmount1 = (!Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(row[(string)global::g.kk.aleb()])) ? 0m : Conversions.ToDecimal(row[(string)global::g.kk.aleb()]));
							balance = sum1 + addAmount1;
							decimal sum2 = balance;
							decimal addAmount2 = default(decimal);
							addAmount2 = (!Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(row[(string)global::g.kk.alec()])) ? 0m : Conversions.ToDecimal(row[(string)global::g.kk.alec()]));
							balance = sum2 + addAmount2;
							decimal sum3 = balance;
							decimal subtractAmount = default(decimal);
							subtractAmount = (!Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(row[(string)global::g.kk.aled()])) ? 0m : Conversions.ToDecimal(row[(string)global::g.kk.aled()]));
							balance = sum3 - subtractAmount;
						}
					}
					finally
					{
						if (rowEnumerator is IDisposable)
						{
							(rowEnumerator as IDisposable).Dispose();
						}
					}
				}
				finally
				{
					if (adapter != null)
					{
						((IDisposable)adapter).Dispose();
					}
				}
			}
			decimal result = balance;
			return result;
		}

		internal void ApplyPrintSetting()
		{
			nry = this._specSheetSetting.Name;
			this.UseSpecSheetSetting(this._specSheetSetting);
		}

		private System.Drawing.Printing.Margins GetSpecSheetMargins(string paperSize, System.Drawing.Printing.PrintDocument document, double reportWidth)
		{
			// The page's default margins are the starting value and are returned unchanged for any
			// paper size other than the three handled below.
			System.Drawing.Printing.Margins margins = document.DefaultPageSettings.Margins;
			RectangleF printableArea = document.DefaultPageSettings.PrintableArea;
			// PrintableArea is in hundredths of an inch, so multiplying by 0.254 gives
			// millimetres. Dividing by 0.254 later converts back.
			RectangleF printableAreaMm = new RectangleF((float)((double)printableArea.X * 0.254), (float)((double)printableArea.Y * 0.254), (float)((double)printableArea.Width * 0.254), (float)((double)printableArea.Height * 0.254));
			FormPrint.MarginSetting marginMm = new FormPrint.MarginSetting();
			string paper = paperSize;
			if (Operators.CompareString(paper, global::w.ac.A4PORT, false) == 0)
			{
				PointF adjustA4 = global::w.ClinicSettings.GetPrintAjust_SpecAndReceiptA4();
				// Centres the report across 210 mm and then shifts it by the configured X
				// adjustment. Example: reportWidth 10206 gives 180, so (210 - 180) / 2 = 15 mm
				// before the adjustment. A negative result is clamped to 0.
				marginMm.Left_mm = (210d - (reportWidth / 56.7d)) / 2d + (double)adjustA4.X;
				if (marginMm.Left_mm < 0d)
				{
					marginMm.Left_mm = 0d;

				}
				marginMm.Right_mm = 0d;
				// The Y adjustment moves the top and bottom margins in opposite directions around
				// 5 mm. Only the bottom margin is clamped at 0, so a large negative Y can make the
				// top margin negative.
				marginMm.Top_mm = 5d + (double)adjustA4.Y;
				marginMm.Bottom_mm = 5d - (double)adjustA4.Y;
				if (marginMm.Bottom_mm < 0d)
				{
					marginMm.Bottom_mm = 0d;

				}

            }
			else if (Operators.CompareString(paper, global::w.ac.B5PORT, false) == 0 || Operators.CompareString(paper, global::w.ac.B6LAND, false) == 0)
			{
				PointF adjustB5B6 = global::w.ClinicSettings.GetPrintAjust_SpecAndReceiptB5B6();
                // B5 portrait and B6 landscape share the 182 mm centring width and the B5/B6
                // adjustment. Their bottom margins are computed separately below.
                marginMm.Left_mm = (182d - (reportWidth / 56.7d)) / 2d + (double)adjustB5B6.X;
				if (marginMm.Left_mm < 0d)
				{
					marginMm.Left_mm = 0d;
				}
				marginMm.Right_mm = 0d;
				marginMm.Top_mm = 5d + (double)adjustB5B6.Y;
				marginMm.Bottom_mm = 5d - (double)adjustB5B6.Y;
				if (marginMm.Bottom_mm < 0d)
				{
					marginMm.Bottom_mm = 0d;
				}

            }
			double left = marginMm.Left_mm;
			// Left and top are each raised to at least the printer's printable-area offset, so
			// content does not start in the area the printer cannot reach.
			if (left < (double)printableAreaMm.X)
			{
				left = printableAreaMm.X;
			}
			double top = printableAreaMm.Y;
			if (top < marginMm.Top_mm)
			{
				top = marginMm.Top_mm;
			}
			string paperForBottom = paperSize;
			if (Operators.CompareString(paperForBottom, global::w.ac.A4PORT, false) == 0)
			{
				// The bottom margin is the space below the printable area on the 297 mm page,
				// clamped at 0 and then raised to the requested bottom margin. Example: Y 4 mm and
				// Height 288 mm give 5 mm. The right margin is always 0 in these results.
				double bottomA4 = 297d - (double)printableAreaMm.Y - (double)printableAreaMm.Height;
				if (bottomA4 < 0d)
				{
					bottomA4 = 0d;
				}
				if (bottomA4 < marginMm.Bottom_mm)
				{
					bottomA4 = marginMm.Bottom_mm;
				}
                margins = new System.Drawing.Printing.Margins((int)Math.Round(left / 0.254d), 0, (int)Math.Round(top / 0.254d), (int)Math.Round(bottomA4 / 0.254d));
			}
			else if (Operators.CompareString(paperForBottom, global::w.ac.B5PORT, false) == 0)
			{
				double bottomB5 = 257d - (double)printableAreaMm.Y - (double)printableAreaMm.Height;
				if (bottomB5 < 0d)
				{
					bottomB5 = 0d;
				}
				if (bottomB5 < marginMm.Bottom_mm)
				{
					bottomB5 = marginMm.Bottom_mm;
				}
                margins = new System.Drawing.Printing.Margins((int)Math.Round(left / 0.254d), 0, (int)Math.Round(top / 0.254d), (int)Math.Round(bottomB5 / 0.254d));
			}
			else if (Operators.CompareString(paperForBottom, global::w.ac.B6LAND, false) == 0)
			{
				// B6 landscape measures the bottom against a 128 mm page height, while its left
				// margin used 182 mm.
				double bottomB6 = 128d - (double)printableAreaMm.Y - (double)printableAreaMm.Height;
				if (bottomB6 < 0d)
				{
					bottomB6 = 0d;
				}
				if (bottomB6 < marginMm.Bottom_mm)
				{
					bottomB6 = marginMm.Bottom_mm;
				}
                margins = new System.Drawing.Printing.Margins((int)Math.Round(left / 0.254d), 0, (int)Math.Round(top / 0.254d), (int)Math.Round(bottomB6 / 0.254d));
			}
			else
			{
				margins = document.DefaultPageSettings.Margins;

            }
			System.Drawing.Printing.Margins result = margins;
			return result;
		}
	}
}
