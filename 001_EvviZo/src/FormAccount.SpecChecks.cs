/*
 * Handles spec record locking and change detection, builds SQL text from loaded spec detail rows,
 * and fills report fields from a SpecSheetData. StoreSpecTimeStamps fills _specTimeStamps, which
 * maps spec ids to timestamps, and CheckSpecTimeStamp and CheckSpecTimeStamps later compare the
 * database against it, so the store must run first. D loads kwm, which b and Q then read by detail
 * number. The two a overloads that take a report mirror the receipt and totals layouts of
 * SetupReportReceiptFields and SetupReportTotalFields, but use SpecSheetData amounts and set Text
 * instead of Value.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Text;
using System.Windows.Forms;
using System.Data.SqlClient;
using ks = global::g.kk;
using ac = global::w.ac;
namespace EvviZo
{
	public partial class FormAccount : Form
	{

		/// <summary>
		/// Reads the lock message for this machine and specNumber from TBL_SPEC_LOCK and shows it
		/// in DialogSpecLock. When the user opens the lock, it runs a statement on TBL_SPEC_LOCK
		/// for specNumber and sets unlocked to true. A true result means the exchange finished, not
		/// that the lock was opened. Any exception shows a message and returns false.
		/// </summary>
		private bool a(int specNumber, ref bool unlocked)
		{
			bool result = false;
			try
			{
				string message;
				//client?????????????
				using (SqlConnection con = new SqlConnection(ac.ConnectionString1))
				{
					con.Open();
					SqlCommand com = con.CreateCommand();
					// A null address becomes an empty string before its quotes are doubled.
					com.CommandText = ks.ypv() + ac.TBL_SPEC_LOCK + ks.arvr() + (global::EvviZo.My.MyProject.Forms.MDIParentStart.m_mac_or_ip_addr ?? "").Replace("'", "''") + ks.arvs() + Conversions.ToString(specNumber) + ks.yqa();
					DataTable tbl = new DataTable();
					tbl.Load(com.ExecuteReader());
					// When no lock row exists, Rows[0] throws; the outer catch turns that into a
					// false result.
					message = Conversions.ToString(tbl.Rows[0][(string)ks.yxr()]);
					//?????????
				}
				DialogSpecLock f = new DialogSpecLock(message);
				f.ShowDialog(global::EvviZo.My.MyProject.Forms.MDIParentStart);
				//?????????
				if ((f.IsLockOpen))
				{
					using (SqlConnection con = new SqlConnection(ac.ConnectionString1))
					{
						con.Open();
						SqlCommand com = con.CreateCommand();
						com.CommandText = ks.yyl() + ac.TBL_SPEC_LOCK + ks.yxq() + Conversions.ToString(specNumber) + ks.yqa();
						com.ExecuteNonQuery();
					}
					//??????????????
					//loc???????
					unlocked = true;
				}
				else
				{
					//?????????
					//loc???????
					unlocked = false;
				}
				//?????
				result = true;
			}
			catch (Exception)
			{
				//?????
				MessageBox.Show((string)ks.arvt(), (string)ks.artm(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				//?????
				result = false;
			}
			return result;

		}
		//????
		private void StoreSpecTimeStamps(DataTable tableSub)
		{
			// Clears the map first so ids from an earlier load do not remain. Only the first
			// timestamp seen for each yhl id is kept, and a DBNull timestamp is stored as an empty
			// string.
			_specTimeStamps.Clear();
			foreach (DataRow row in tableSub.Rows)
			{
				int serialnumber_detail = Conversions.ToInteger(row[(string)ks.yhl()]);
				if (!(_specTimeStamps.ContainsKey(serialnumber_detail)))
				{
					string time_stamp = (Information.IsDBNull(row[(string)ks.yxx()]) == false) ? Conversions.ToString(row[(string)ks.yxx()]) : "";
					_specTimeStamps.Add(serialnumber_detail, time_stamp);
				}
			}
		}

		/// <summary>
		/// Returns true without checking when specNumber is -1, when the id is not in the map, or
		/// when the product type is not Standard, Premium or Core. Otherwise a false result from
		/// EtcFunction.a triggers EtcFunction.x and __n7902699be42c8a8e46fbbb45(true), and the
		/// method returns false.
		/// </summary>
		private bool CheckSpecTimeStamp(int specNumber)
		{
			bool result = true;
			//????????
			if (specNumber != -1 && _specTimeStamps.ContainsKey(specNumber))
			{
				//??????????
				switch (global::w.EtcFunction.xet())
				{
					case ac.ProductType.Standard:
					case ac.ProductType.Premium:
					case ac.ProductType.Core:
						//???????
						string original_time_stamp = _specTimeStamps[specNumber];

						//???????????
						if (!global::w.EtcFunction.a(original_time_stamp, specNumber))
						{
							//???????????
							global::w.EtcFunction.x();
							//??????????
							__n7902699be42c8a8e46fbbb45((true));
							//?????????
							result = false;
						}
						break;
				}
				//???????
			}
			return result;
		}

		/// <summary>
		/// Reloads the spec rows for kuc.mf. It fails on the first row whose id is missing from
		/// _specTimeStamps or whose timestamp differs. Ids in the map that no longer have a row do
		/// not cause a failure, and an empty result passes. A mismatch shows one message; an
		/// exception returns false with no message.
		/// </summary>
		private bool CheckSpecTimeStamps()
		{
			bool result = false;
			try
			{
				DataTable tableSub = new DataTable();
				string sql = ks.arvn() + ac.TBL_SPEC + ks.aaqe() + (kuc.mf ?? "").Replace("'", "''") + ks.aapp();
				using (SqlDataAdapter adapter = new SqlDataAdapter(sql, ac.ConnectionString1))
				{
					adapter.Fill(tableSub);
				}

				result = true;
				//???????????
				foreach (DataRow subrow in tableSub.Rows)
				{
					int serialnumber = Conversions.ToInteger(subrow[(string)ks.yhl()]);
					if (_specTimeStamps.ContainsKey(serialnumber))
					{
						string original_time_stamp = _specTimeStamps[serialnumber];
						string this_time_stamp = Conversions.ToString(subrow[(string)ks.yxx()]);
						//???????????
						if (Operators.CompareString(original_time_stamp, this_time_stamp, false) != 0)
						{
							result = false;
							break;
						}
					}
					else
					{
						result = false;
						break;
					}
				}
				//??????
				if (!result)
				{
					MessageBox.Show(ks.arvo() + kuc.mf + ks.arvp(), (string)ks.arvq(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				}

			}
			catch (Exception)
			{
				//?????????
				result = false;
			}
			return result;
		}

		/// <summary>
		/// ?????
		/// </summary>
		/// <param name="specNumber">???ID</param>
		private void J(int specNumber)
		{
			// Runs one update on TBL_SPEC for specNumber. kwi is cleared only when the update
			// succeeds; on failure a message is shown and kwi is left as it was.
			try
			{
				using (SqlConnection con = new SqlConnection(ac.ConnectionString1))
				{
					con.Open();
					string sql = ks.yyj() + ac.TBL_SPEC + ks.yyk() + Conversions.ToString(specNumber) + ks.yqa();
					SqlCommand com = new SqlCommand(sql, con);
					com.ExecuteNonQuery();
				}
				//loc???
				kwi = "";
			}
			catch (Exception ex)
			{
				//?????
				MessageBox.Show(ks.arvl() + ex.Message, (string)ks.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}

		}

		private bool wlx()
		{
			bool result = false;
			return result;
		}


		/// <summary>
		/// ?????????
		/// </summary>
		private bool wmf()
		{
			bool result = false;
			return result;
		}

		/// <summary>
		/// ?????????
		/// </summary>
		/// <param name="specId">?????ID</param>
		/// <param name="row">??</param>
		private string GetSpecRowText(int specId, DataRow row)
		{
			// Builds SQL text for table ac.n in the same shape as BuildSalesDetailInsertSql:
			// column fragments, then values in matching order. DBNull text columns become empty
			// strings. field2 maps a false boolean to ylh, a true one to zaf and DBNull to absg,
			// and field3 keeps the integer only when the column is numeric. Any exception is
			// rethrown as a new Exception that carries only the original message.
			StringBuilder result = new StringBuilder();
			try
			{

				string field1 = "";
				if (Information.IsDBNull(row[(string)ks.aruu()]) == false)
				{
					field1 = Conversions.ToString(row[(string)ks.aruu()]);
				}
				string field2 = (string)ks.absg();
				if (Information.IsDBNull(row[(string)ks.aruv()]) == false)
				{
					field2 = (string)((Conversions.ToBoolean(row[(string)ks.aruv()]) == false) ? ks.ylh() : ks.zaf());
				}

				string field3 = (string)ks.ylh();
				if (Versioned.IsNumeric(row[(string)ks.alql()]))
				{
					field3 = Conversions.ToString(Conversions.ToInteger(row[(string)ks.alql()]));
				}

				string field4 = (string)ks.ylh();
				if (Versioned.IsNumeric(field4))
				{
					field4 = Conversions.ToString(Conversions.ToInteger(field4));
				}

				string field5 = "";
				if (Information.IsDBNull(row[(string)ks.yhu()]) == false)
				{
					field5 = Conversions.ToString(row[(string)ks.yhu()]);
				}

				string field6 = "";
				if (Information.IsDBNull(row[(string)ks.aruw()]) == false)
				{
					field6 = Conversions.ToString(row[(string)ks.aruw()]);
				}
				string field7 = "";
				if (Information.IsDBNull(row[(string)ks.arux()]) == false)
				{
					field7 = Conversions.ToString(row[(string)ks.arux()]);
				}

				string field8 = "";
				if (Information.IsDBNull(row[(string)ks.yhv()]) == false)
				{
					field8 = Conversions.ToString(row[(string)ks.yhv()]);
				}

				string field9 = "";
				if (Information.IsDBNull(row[(string)ks.aruy()]) == false)
				{
					field9 = Conversions.ToString(row[(string)ks.aruy()]);
				}

				result.Append(ks.zej() + ac.n);
				result.Append((string)ks.ydb());
				result.Append((string)ks.zhz());
				result.Append((string)ks.aruz());
				result.Append((string)ks.arva());
				result.Append((string)ks.arvb());
				result.Append((string)ks.arvc());
				result.Append((string)ks.arvd());
				result.Append((string)ks.arve());
				result.Append((string)ks.arvf());
				result.Append((string)ks.arvg());
				result.Append((string)ks.arvh());
				result.Append((string)ks.zfh());
				result.Append(Conversions.ToString(specId));
				result.Append(ks.zfi() + field1 + ks.ydw());
				result.Append(ks.ypo() + field2);
				result.Append(ks.ypo() + field3);
				result.Append(ks.ypo() + field4);
				result.Append(ks.zfi() + field5 + ks.ydw());
				result.Append(ks.zfi() + field6 + ks.ydw());
				result.Append(ks.zfi() + field7 + ks.ydw());
				result.Append(ks.zfi() + field8 + ks.ydw());
				result.Append(ks.zfi() + field9 + ks.ydw());
				result.Append((string)ks.ytg());
			}
			catch (Exception ex)
			{
				//?????
				throw new Exception(ex.Message);
			}

			return result.ToString();
		}

		/// <summary>
		/// ????????????
		/// </summary>
		/// <param name="sSndValue">?????????</param>
		private void __n4e07408562bedb8b60ce05c1(string sSndValue)
		{
			//??????
			if (Operators.CompareString(sSndValue, "", false) == 0)
				return;

			//?????????
			global::w.EtcFunction.xhr(sSndValue);
			//?--->loc???
			J(sSndValue);
		}

		/// <summary>
		/// Does nothing for empty text. It picks a background and text colour pair and shows
		/// displayText in a modal DialogSubDispMini. Any exception is swallowed.
		/// </summary>
		private void V(string displayText)
		{
			//??????
			if (Operators.CompareString(displayText, "", false) == 0)
				return;

			try
			{
				Color Col1 = Color.White;
				//??(???)
				Color Col2 = Color.Black;
				//????
				//loc????????????
				if (global::w.EtcFunction.IsSubDisplayConnected())
				{
					//???????????
					//????????????

					string[] s = Strings.Split(global::w.EtcFunction.GetRegValue((string)ks.aaxx(), (string)ks.aayb(), (string)ks.aayc()), (string)ks.ypl(), -1, CompareMethod.Binary);
					if (s.Length >= 5)
					{
						try
						{
							// FromWin32 reads the integer as 0x00BBGGRR, so 255 gives pure red and
							// 16711680 gives pure blue.
							Col1 = ColorTranslator.FromWin32(Conversions.ToInteger(s[1]));
						}
						catch (Exception)
						{
						}
						try
						{
							Col2 = ColorTranslator.FromWin32(Conversions.ToInteger(s[2]));
						}
						catch (Exception)
						{
						}
					}
				}
				else
				{
					//???????
					Col1 = Color.Black;
					//??(??)
					Col2 = Color.White;
					//????
				}
				//????????
				DialogSubDispMini f = new DialogSubDispMini(Col1, Col2, displayText);
				f.ShowDialog(this);
			}
			catch (Exception)
			{
			}

		}


		/// <summary>
		/// ?????????????
		/// </summary>
		private bool wnf()
		{
			bool result = false;

			// Light and Standard always give false. Other product types give false when the F4
			// card reader is used without xka, or when xjk is set, and true otherwise.
			switch (global::w.EtcFunction.xet())
			{
				case ac.ProductType.Light:
				case ac.ProductType.Standard:
					result = false;
					break;
				default:
					if (global::w.ClinicSettings.IsUseCardReaderF4() && !global::w.ClinicSettings.xka())
					{
						result = false;
					}
					else if (global::w.ClinicSettings.xjk())
					{
						result = false;
					}
					else
					{
						result = true;
					}
					break;
			}
			return result;

		}
		private void gb()
		{
			gQ();
			// D reloads kwm for kuc.mf only after gQ has run.
			D(kuc.mf);

		}
		/// <summary>
		/// ??????????????????
		/// </summary>
		/// <param name="slipNo">?????</param>
		private void D(string slipNo)
		{
			try
			{
				// The previous table is released before a new one is loaded. Because the new empty
				// table is assigned before the query runs, a failed query leaves kwm empty rather
				// than stale.
				if ((kwm != null))
				{
					kwm.Clear();
					kwm.Dispose();
					kwm = null;
				}
				kwm = new DataTable();
				using (SqlConnection con = new SqlConnection(ac.ConnectionString1))
				{
					con.Open();
					SqlCommand com = con.CreateCommand();
					com.CommandText = ks.ypv() + ac.TBL_SPEC + ks.aawl() + ac.TBL_SPEC_DETAIL + ks.arth() + (slipNo ?? "").Replace("'", "''") + ks.arti();
					kwm.Load(com.ExecuteReader());
				}
				if (kwm.Rows.Count == 0)
				{
					//????
					return;
				}
				// Collects the distinct yhl ids in first-seen order, so woj receives each detail
				// number's rows once, grouped by that number.
				List<int> iNum = new List<int>();
				foreach (DataRow row in kwm.Rows)
				{
					// ?????
					//??????
					//????????
					int detailnumber = Conversions.ToInteger(row[(string)ks.yhl()]);
					if (!iNum.Contains(detailnumber))
					{
						iNum.Add(detailnumber);
					}
				}
				//??????????????
				foreach (int i in iNum)
				{
					DataRow[] rowc = kwm.Select(ks.afpy() + Conversions.ToString(i));
					woj(rowc);
				}
				return;

			}
			catch (Exception ex)
			{
				//??????
				MessageBox.Show(ks.artj() + ex.Message, (string)ks.arrk(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
		}

		/// <summary>
		/// ????????????
		/// </summary>
		private void cbbx_multi_payment_creditcardcorp_SelectedIndexChanged(object sender, EventArgs e)
		{
			wms();
		}


		private void lbl_multi_payment_title_TextChanged(object sender, EventArgs e)
		{

			_lbl_multi_payment_edit_cap.Text = _lbl_multi_payment_title.Text;
		}


		private void lbl_multi_payment_TextChanged(object sender, EventArgs e)
		{

			_lbl_multi_payment_edit.Text = _lbl_multi_payment.Text;
		}

		private void tbx_multi_account_date_Enter(object sender, EventArgs e)
		{
			// Saved so tbx_multi_account_date_Leave can restore it when the entry is rejected.
			_multiAccountDateBeforeEdit = ((TextBox) sender).Text;
		}


		/// <summary>
		/// ???\_Validating'
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		private void tbx_multi_account_date_Leave(object sender, EventArgs e)
		{
			TextBox tmp = (TextBox) sender;
			//????????
			if (Information.IsDate(tmp.Text))
			{

				tmp.Text = Conversions.ToDate(tmp.Text).ToString((string)ks.ydn());
			}
			else
			{
				DialogDefault dialog = new DialogDefault(ks.abmz() + DateAndTime.Today.ToString((string)ks.ydn()) + ks.abnb() + DateAndTime.Today.ToString((string)ks.abgt()) + ks.abnc(), (string)ks.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
				dialog.ShowDialog(this);
				tmp.Focus();
				tmp.Text = _multiAccountDateBeforeEdit;
			}
		}

		/// <summary>
		/// ????????
		/// </summary>
		private void wmt()
		{
			decimal DecValue = wnb();
			wop(DecValue);
		}


		/// <summary>
		/// ?????????
		/// </summary>
		/// <param name="See_ShornSeeMoney_Value">?????????</param>
		private void wop(decimal See_ShornSeeMoney_Value)
		{
			// Adds kvy to the given value and subtracts kvz, e.g. 1000 + 200 − 1500 = −300. A
			// negative result is shown in red, and zero or above in black.
			decimal noMoney = decimal.Subtract(decimal.Add(See_ShornSeeMoney_Value, kvy), kvz);
			x1.Text = Conversions.ToString(noMoney) + ks.arsx();
			if (decimal.Compare(noMoney, decimal.Zero) >= 0)
			{
				x1.ForeColor = Color.Black;
			}
			else
			{
				x1.ForeColor = Color.Red;
			}
		}


		/// <summary>
		/// ?????????
		/// </summary>
		/// <returns>True???</returns>
		private bool wmj()
		{
			// Counts sheets whose sow flag is set while sor is zero. With none, the result is
			// true. Otherwise a Yes/No prompt defaulting to No decides, and only Yes gives true.
			bool r = false;

			int num = 0;
			foreach (w.SpecSheetData x in _specSheets)
			{
				if (x.sow == true && x.sor == decimal.Zero)
				{
					num += 1;
				}
			}
			if ((num == 0))
			{
				r = true;
			}
			else
			{
				//????????
				string msg = (string)ks.arrp();

				//????
				DialogResult dr = MessageBox.Show(msg, (string)ks.arrq(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2);

				r = (dr == DialogResult.Yes);

			}

			return r;
		}

		/// <summary>
		/// ?????????????
		/// </summary>
		/// <param name="specId">??????ID</param>
		/// <param name="detailNumber">?????ID</param>
		private string b(int specId, int detailNumber)
		{
			string result = "";
			try
			{
				//?????????????

				DataRow row = kwm.Select(ks.afpy() + Conversions.ToString(detailNumber))[0];
				result = this.GetSpecRowText(specId, row);

			}
			catch (Exception ex)
			{
				//?????
				throw new Exception(ex.Message);
			}
			return result;

		}

		/// <summary>
		/// ?????????????
		/// </summary>
		/// <param name="specId">?????ID</param>
		/// <param name="detailNumber">??ID</param>
		private string Q(int specId, int detailNumber)
		{
			StringBuilder result = new StringBuilder();
			try
			{
				//?????????????
				DataRow[] rows = kwm.Select(ks.afpy() + Conversions.ToString(detailNumber), (string)ks.acqc());
				foreach (DataRow row in rows)
				{
					result.Append(this.a(specId, row));
				}
			}
			catch (Exception ex)
			{
				//?????
				throw new Exception(ex.Message);
			}
			return result.ToString();
		}

		/// <summary>
		/// ???????????
		/// </summary>
		/// <param name="report">???</param>
		/// <param name="account">???</param>
		private void a(C1.C1Report.C1Report report, w.SpecSheetData account)
		{
			// Hides the six totals-layout fields. A zero sot shows one row with soo. Otherwise it
			// shows three rows: soo, the highlighted sot, and the net soo − sot, e.g. 5000 − 500 =
			// 4500. sop and soq always appear in alnb and alne.
			Color RedColor = global::w.ClinicSettings.GetHighlightColor();
			C1.C1Report.FieldCollection tmp = report.Fields;
			tmp[(string)ks.almn()].Visible = false;
			tmp[(string)ks.almo()].Visible = false;
			tmp[(string)ks.almp()].Visible = false;
			tmp[(string)ks.almq()].Visible = false;
			tmp[(string)ks.almr()].Visible = false;
			tmp[(string)ks.alms()].Visible = false;
			//??
			if (decimal.Compare(account.sot, decimal.Zero) == 0)
			{
				tmp[(string)ks.almt()].Visible = false;
				tmp[(string)ks.almu()].Visible = false;
				tmp[(string)ks.almv()].Visible = false;
				tmp[(string)ks.almw()].Visible = false;
				//??
				tmp[(string)ks.almx()].Visible = true;
				tmp[(string)ks.almx()].Text = (string)ks.alna();
				//??
				tmp[(string)ks.almy()].Visible = true;
				tmp[(string)ks.almy()].ForeColor = Color.Black;
				tmp[(string)ks.almy()].Text = account.soo.ToString((string)ks.yie());
			}
			else
			{
				//???
				tmp[(string)ks.almt()].Visible = true;
				tmp[(string)ks.almt()].Text = (string)ks.alna();
				//??
				tmp[(string)ks.almu()].Visible = true;
				tmp[(string)ks.almu()].ForeColor = Color.Black;
				tmp[(string)ks.almu()].Text = account.soo.ToString((string)ks.yie());
				tmp[(string)ks.almv()].Visible = true;
				tmp[(string)ks.almv()].Text = (string)ks.yjk();
				//????
				tmp[(string)ks.almw()].Visible = true;
				tmp[(string)ks.almw()].ForeColor = RedColor;
				tmp[(string)ks.almw()].Text = ks.yif() + account.sot.ToString((string)ks.yie());
				//??
				tmp[(string)ks.almx()].Visible = true;
				tmp[(string)ks.almx()].Text = (string)ks.yjo();
				tmp[(string)ks.almy()].Visible = true;
				tmp[(string)ks.almy()].ForeColor = Color.Black;
				tmp[(string)ks.almy()].Text = decimal.Subtract(account.soo, account.sot).ToString((string)ks.yie());
			}
			//???
			tmp[(string)ks.almz()].Visible = true;
			tmp[(string)ks.almz()].Text = (string)ks.yjq();
			tmp[(string)ks.alnb()].Visible = true;
			tmp[(string)ks.alnb()].Text = account.sop.ToString((string)ks.yie());
			//??
			tmp[(string)ks.alnc()].Visible = true;
			tmp[(string)ks.alnc()].Text = (string)ks.alnd();
			tmp[(string)ks.alne()].Visible = true;
			tmp[(string)ks.alne()].Text = account.soq.ToString((string)ks.yie());
			tmp = null;
		}

		/// <summary>
		/// ???????????
		/// </summary>
		/// <param name="report">?????</param>
		/// <param name="account">???</param>
		private void a(ref C1.C1Report.C1Report report, w.SpecSheetData account)
		{
			// Uses the same show/hide reset as SetupReportTotalFields, but reads its amounts from
			// account. Display type 1 shows soq − sop, e.g. 5500 − 5000 = 500, and any type other
			// than 0, 1 or 2 leaves the alms text unchanged.
			Color RedColor = global::w.ClinicSettings.GetHighlightColor();
			C1.C1Report.FieldCollection tmp = report.Fields;
			//????
			tmp[(string)ks.almn()].Visible = true;
			tmp[(string)ks.almo()].Visible = true;
			tmp[(string)ks.almp()].Visible = true;
			tmp[(string)ks.almq()].Visible = true;
			tmp[(string)ks.almr()].Visible = true;
			tmp[(string)ks.alms()].Visible = true;

			tmp[(string)ks.almt()].Visible = false;
			tmp[(string)ks.almv()].Visible = false;
			tmp[(string)ks.almx()].Visible = false;
			tmp[(string)ks.almz()].Visible = false;
			tmp[(string)ks.alnc()].Visible = false;

			tmp[(string)ks.almu()].Visible = false;
			tmp[(string)ks.almw()].Visible = false;
			tmp[(string)ks.almy()].Visible = false;
			tmp[(string)ks.alnb()].Visible = false;
			tmp[(string)ks.alne()].Visible = false;

			//??
			if (decimal.Compare(account.sot, decimal.Zero) == 0)
			{
				tmp[(string)ks.almn()].Visible = false;
				tmp[(string)ks.almo()].Visible = false;
			}
			else
			{
				tmp[(string)ks.almn()].Text = (string)ks.yjk();
				tmp[(string)ks.almo()].Text = ks.yif() + account.sot.ToString((string)ks.yie());
			}
			tmp[(string)ks.almo()].ForeColor = RedColor;
			tmp[(string)ks.almr()].Text = account.soq.ToString((string)ks.yie());
			//??

			switch (global::w.ClinicSettings.GetDispTypeTotalPrice())
			{
				case 0:
					//??????????0:??³????? 10%(?è∑??)
					tmp[(string)ks.alms()].Text = ks.ydb() + decimal.Multiply(global::w.ClinicSettings.GetTaxRate(), new decimal(100L)).ToString((string)ks.yfx()) + ks.alng();
					break;
				case 1:
					//??????????1:???(????????Σ??????????)
					decimal mai = decimal.Subtract(account.soq, account.sop);
					tmp[(string)ks.alms()].Text = ks.alnh() + mai.ToString((string)ks.yie()) + ks.ycw();
					break;
				case 2:
					//??????????????????
					tmp[(string)ks.alms()].Text = ks.alni() + account.sop.ToString((string)ks.yie()) + ks.ycw();
					break;
			}
			tmp = null;

		}
	}
}
