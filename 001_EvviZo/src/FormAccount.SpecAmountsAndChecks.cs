/*
 * Fills the fields of a C1 report in two layouts: a totals layout and a receipt layout that splits
 * the subtotal, discount and net amount. It also totals amounts from a detail DataTable, with
 * discount proration and tax rounding, and runs single SQL statements or statement batches against
 * the spec and customer tables. Validation helpers append text to a shared message string. Date
 * text boxes keep their pre-edit text in _textBeforeEdit so a rejected entry can be restored.
 * Discount, subtotal and insurance state come from form fields such as _discountAmount,
 * _detailSubtotal and _specIns.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace EvviZo
{
	public partial class FormAccount : System.Windows.Forms.Form
	{
		/// <summary>
		/// Resets every layout field first (six shown, ten hidden) so a report object reused from
		/// the receipt layout carries no leftover visibility. Only the properties of report.Fields
		/// are changed, and the ref parameter itself is never reassigned.
		/// </summary>
		private void SetupReportTotalFields(ref C1.C1Report.C1Report report)
		{
			System.Drawing.Color highlightColor = global::w.ClinicSettings.GetHighlightColor();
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
			// A zero discount hides both the discount label and its value; otherwise the value
			// gets the yif prefix ahead of the formatted amount.
			if (_discountAmount == 0)
			{
				fields[(string)global::g.kk.almn()].Visible = false;
				fields[(string)global::g.kk.almo()].Visible = false;
			}
			else
			{
				fields[(string)global::g.kk.almn()].Value = global::g.kk.yjk();
				fields[(string)global::g.kk.almo()].Value = global::g.kk.yif() + _discountAmount.ToString((string)global::g.kk.yie());
			}
			// The highlight colour is applied even when the field was just hidden, so it is ready
			// if a later step shows it.
			fields[(string)global::g.kk.almo()].ForeColor = highlightColor;
			fields[(string)global::g.kk.almr()].Value = ksq.ToString((string)global::g.kk.yie());
			// Only display types 0, 1 and 2 set alms; any other value leaves alms visible with
			// whatever value the report already held.
			switch (global::w.ClinicSettings.GetDispTypeTotalPrice())
			{
				case 0:
					// The tax rate is scaled to a percentage before formatting, e.g. 0.10 × 100 =
					// 10, which is then formatted with the yfx format.
					fields[(string)global::g.kk.alms()].Value = global::g.kk.ydb() + decimal.Multiply(global::w.ClinicSettings.GetTaxRate(), 100m).ToString((string)global::g.kk.yfx()) + global::g.kk.alng();
					break;
				case 1:
					fields[(string)global::g.kk.alms()].Value = global::g.kk.alnh() + ksr.ToString((string)global::g.kk.yie()) + global::g.kk.ycw();
					break;
				case 2:
					fields[(string)global::g.kk.alms()].Value = global::g.kk.alni() + kss.ToString((string)global::g.kk.yie()) + global::g.kk.ycw();
					break;
			}
		}
		/// <summary>
		/// Complementary to SetupReportTotalFields: hides the eight fields almn to almu, then shows
		/// either one subtotal row or three rows (subtotal, discount, net) depending on
		/// _discountAmount.
		/// </summary>
		private void SetupReportReceiptFields(ref C1.C1Report.C1Report report)
		{
			System.Drawing.Color highlightColor = global::w.ClinicSettings.GetHighlightColor();
			C1.C1Report.FieldCollection fields = report.Fields;
			fields[(string)global::g.kk.almn()].Visible = false;
			fields[(string)global::g.kk.almo()].Visible = false;
			fields[(string)global::g.kk.almp()].Visible = false;
			fields[(string)global::g.kk.almq()].Visible = false;
			fields[(string)global::g.kk.almr()].Visible = false;
			fields[(string)global::g.kk.alms()].Visible = false;
			fields[(string)global::g.kk.almt()].Visible = false;
			fields[(string)global::g.kk.almu()].Visible = false;
			// With no discount the almz/alnb pair alone shows _detailSubtotal, and almv to almy
			// stay hidden.
			if (_discountAmount == 0)
			{
				fields[(string)global::g.kk.almv()].Visible = false;
				fields[(string)global::g.kk.almw()].Visible = false;
				fields[(string)global::g.kk.almx()].Visible = false;
				fields[(string)global::g.kk.almy()].Visible = false;
				fields[(string)global::g.kk.almz()].Visible = true;
				fields[(string)global::g.kk.almz()].Value = global::g.kk.alna();
				fields[(string)global::g.kk.alnb()].Visible = true;
				fields[(string)global::g.kk.alnb()].ForeColor = System.Drawing.Color.Black;
				fields[(string)global::g.kk.alnb()].Value = _detailSubtotal.ToString((string)global::g.kk.yie());
			}
			else
			{
				fields[(string)global::g.kk.almv()].Visible = true;
				fields[(string)global::g.kk.almv()].Value = global::g.kk.alna();
				fields[(string)global::g.kk.almw()].Visible = true;
				fields[(string)global::g.kk.almw()].ForeColor = System.Drawing.Color.Black;
				fields[(string)global::g.kk.almw()].Value = _detailSubtotal.ToString((string)global::g.kk.yie());
				fields[(string)global::g.kk.almx()].Visible = true;
				fields[(string)global::g.kk.almx()].Value = global::g.kk.yjk();
				fields[(string)global::g.kk.almy()].Visible = true;
				fields[(string)global::g.kk.almy()].ForeColor = highlightColor;
				fields[(string)global::g.kk.almy()].Value = global::g.kk.yif() + _discountAmount.ToString((string)global::g.kk.yie());
				fields[(string)global::g.kk.almz()].Visible = true;
				fields[(string)global::g.kk.almz()].Value = global::g.kk.yjo();
				fields[(string)global::g.kk.alnb()].Visible = true;
				fields[(string)global::g.kk.alnb()].ForeColor = System.Drawing.Color.Black;
				// The net amount is the subtotal minus the discount, e.g. 5000 − 500 = 4500.
				// _discountAmount is wrapped in new decimal because it is not itself a decimal.
				fields[(string)global::g.kk.alnb()].Value = decimal.Subtract(_detailSubtotal, new decimal(_discountAmount)).ToString((string)global::g.kk.yie());
			}
			fields[(string)global::g.kk.alnc()].Visible = true;
			fields[(string)global::g.kk.alnc()].Value = global::g.kk.alnd();
			fields[(string)global::g.kk.alne()].Visible = true;
			fields[(string)global::g.kk.alne()].ForeColor = System.Drawing.Color.Black;
			// alne shows ksq in both branches, independent of the discount.
			fields[(string)global::g.kk.alne()].Value = ksq.ToString((string)global::g.kk.yie());
		}
		/// <summary>
		/// Runs one update on TBL_CUSTDATA inside its own transaction. On failure it rolls back and
		/// rethrows the original exception to the caller, and the finally block disposes the
		/// connection on both paths.
		/// </summary>
		private void UpdateCustomerAmount(int customerId, decimal amount)
		{
			System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
			try
			{
				System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
				connection.Open();
				command.Transaction = connection.BeginTransaction();
				try
				{
					command.CommandText = global::g.kk.yyj() + global::w.ac.TBL_CUSTDATA + global::g.kk.amdg() + Conversions.ToString(amount) + global::g.kk.aaqf() + Conversions.ToString(customerId) + global::g.kk.yqa();
					command.ExecuteNonQuery();
					command.Transaction.Commit();
				}
				catch(Exception ex)
				{
					ProjectData.SetProjectError(ex);
					// Rolling back before the rethrow ends the transaction so it is not left open
					// on the connection that the finally block disposes.
					command.Transaction.Rollback();
					ProjectData.ClearProjectError();
					throw;
				}
				// Reached only on success; on the exception path the Dispose call in finally
				// closes the connection instead.
				connection.Close();
			}
			finally
			{
				if(connection != null)
				{
					((System.IDisposable)connection).Dispose();
				}
			}
		}
		/// <summary>
		/// Reads one detail row and returns SQL text for TBL_SALES_DETAIL without executing it. The
		/// column-list fragments appended first must stay in the same order as the values appended
		/// after zfh, so adding a column means changing both halves in step.
		/// </summary>
		private string BuildSalesDetailInsertSql(int salesId, System.Data.DataRow row)
		{
			int detailId = Conversions.ToInteger(row[(string)global::g.kk.acqc()]);
			string text1 = Conversions.ToString(row[(string)global::g.kk.yhm()]);
			string text2 = Conversions.ToString(row[(string)global::g.kk.yhn()]);
			string text3 = Conversions.ToString(row[(string)global::g.kk.yku()]);
			string text4 = Conversions.ToString(row[(string)global::g.kk.yia()]);
			string text5 = Conversions.ToString(row[(string)global::g.kk.zce()]);
			string text6 = Conversions.ToString(row[(string)global::g.kk.zcf()]);
			decimal number1 = Conversions.ToDecimal(row[(string)global::g.kk.zcg()]);
			string text7 = Conversions.ToString(row[(string)global::g.kk.zca()]);
			decimal number2 = Conversions.ToDecimal(row[(string)global::g.kk.zci()]);
			// Convert.ToInt32 on a decimal rounds to the nearest integer and sends halves to the
			// even neighbour, e.g. 2.5 becomes 2 and 3.5 becomes 4.
			int count = Convert.ToInt32(Conversions.ToDecimal(row[(string)global::g.kk.zcc()]));
			decimal amount = Conversions.ToDecimal(row[(string)global::g.kk.yhc()]);
			decimal number3 = Conversions.ToDecimal(row[(string)global::g.kk.aaou()]);
			bool flag1 = Conversions.ToBoolean(row[(string)global::g.kk.yib()]);
			bool discountable = Conversions.ToBoolean(row[(string)global::g.kk.yhe()]);
			bool excluded = Conversions.ToBoolean(row[(string)global::g.kk.yhb()]);
			string staffName;
			// A clinic setting chooses which row column supplies the staff name that is written
			// into the statement.
			if(global::w.ClinicSettings.IsUse_ByAtteingSpecDetail())
			{
				staffName = Conversions.ToString(row[(string)global::g.kk.zcb()]);
			}
			else
			{
				staffName = Conversions.ToString(row[(string)global::g.kk.yhx()]);
			}
			string text8 = Conversions.ToString(row[(string)global::g.kk.aaoq()]);
			string text9 = Conversions.ToString(row[(string)global::g.kk.aaor()]);
			string text10 = Conversions.ToString(row[(string)global::g.kk.aaos()]);
			string text11 = Conversions.ToString(row[(string)global::g.kk.aaot()]);
			decimal number4 = Conversions.ToDecimal(row[(string)global::g.kk.zcd()]);
			decimal number5 = Conversions.ToDecimal(row[(string)global::g.kk.yic()]);
			var sql = new System.Text.StringBuilder();
			sql.Append(global::g.kk.zej() + global::w.ac.TBL_SALES_DETAIL);
			sql.Append(global::g.kk.aldf());
			sql.Append(global::g.kk.aazv());
			sql.Append(global::g.kk.aldg());
			sql.Append(global::g.kk.aldh());
			sql.Append(global::g.kk.aldi());
			sql.Append(global::g.kk.aazu());
			sql.Append(global::g.kk.aazw());
			sql.Append(global::g.kk.aazx());
			sql.Append(global::g.kk.aazy());
			sql.Append(global::g.kk.aldj());
			sql.Append(global::g.kk.aldk());
			sql.Append(global::g.kk.aazz());
			sql.Append(global::g.kk.aldl());
			sql.Append(global::g.kk.aldm());
			sql.Append(global::g.kk.abaa());
			sql.Append(global::g.kk.asbu());
			sql.Append(global::g.kk.abab());
			sql.Append(global::g.kk.aldo());
			sql.Append(global::g.kk.aldp());
			sql.Append(global::g.kk.aldq());
			sql.Append(global::g.kk.aldr());
			sql.Append(global::g.kk.aeii());
			sql.Append(global::g.kk.alds());
			sql.Append(global::g.kk.aldt());
			sql.Append(global::g.kk.aldu());
			sql.Append(global::g.kk.zfh());
			// salesId and detailId form the first two values, joined by the ypo separator.
			sql.Append(Conversions.ToString(salesId)
				+ global::g.kk.ypo() + Conversions.ToString(detailId));
			// Doubling each single quote keeps an apostrophe in the text from ending the SQL
			// literal early, e.g. O'Neil is written as O''Neil.
			sql.Append(global::g.kk.zfi() + text1.Replace("'", "''") + global::g.kk.ydw());
			sql.Append(global::g.kk.zfi() + text2.Replace("'", "''") + global::g.kk.ydw());
			sql.Append(global::g.kk.zfi() + text3.Replace("'", "''") + global::g.kk.ydw());
			sql.Append(global::g.kk.zfi() + text4.Replace("'", "''") + global::g.kk.ydw());
			sql.Append(global::g.kk.zfi() + text5.Replace("'", "''") + global::g.kk.ydw());
			sql.Append(global::g.kk.zfi() + text6.Replace("'", "''") + global::g.kk.ydw());
			sql.Append(global::g.kk.ypo() + Conversions.ToString(number1));
			sql.Append(global::g.kk.zfi() + text7.Replace("'", "''") + global::g.kk.ydw());
			sql.Append(global::g.kk.ypo() + Conversions.ToString(number2));
			sql.Append(global::g.kk.ypo() + Conversions.ToString(count));
			sql.Append(global::g.kk.ypo() + Conversions.ToString(amount));
			sql.Append(global::g.kk.ypo() + Conversions.ToString(number3));
			// Booleans are written as 1 or 0.
			sql.Append(global::g.kk.ypo() + Conversions.ToString(flag1 ? 1 : 0));
			sql.Append(global::g.kk.ypo() + Conversions.ToString(discountable ? 1 : 0));
			sql.Append(global::g.kk.ypo() + Conversions.ToString(excluded ? 1 : 0));
			sql.Append(global::g.kk.zfi() + staffName.Replace("'", "''") + global::g.kk.ydw());
			sql.Append(global::g.kk.zfi() + text8.Replace("'", "''") + global::g.kk.ydw());
			sql.Append(global::g.kk.zfi() + text9.Replace("'", "''") + global::g.kk.ydw());
			sql.Append(global::g.kk.zfi() + text10.Replace("'", "''") + global::g.kk.ydw());
			sql.Append(global::g.kk.zfi() + text11.Replace("'", "''") + global::g.kk.ydw());
			sql.Append(global::g.kk.ypo() + Conversions.ToString(number4));
			sql.Append(global::g.kk.ypo() + Conversions.ToString(number5));
			// The timestamp comes from the local clock at the moment the text is built, formatted
			// with zfl.
			sql.Append(global::g.kk.zfi() + DateAndTime.Now.ToString((string)global::g.kk.zfl()) + global::g.kk.ydw());
			sql.Append(global::g.kk.ytg());
			string result = sql.ToString();
			return result;
		}
		/// <summary>
		/// Runs one statement on TBL_SPEC with key appended as is, without a transaction. Any
		/// exception during execution is discarded, so the method returns normally whether or not
		/// the statement succeeded.
		/// </summary>
		private void ExecuteSpecStatement(string key)
		{
			System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
			try
			{
				connection.Open();
				System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
				try
				{
					command.CommandText = global::g.kk.yyl() + global::w.ac.TBL_SPEC + global::g.kk.aaqe() + key + global::g.kk.asbq();
					command.ExecuteNonQuery();
				}
				catch(Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				connection.Close();
			}
			finally
			{
				if(connection != null)
				{
					((System.IDisposable)connection).Dispose();
				}
			}
		}
		/// <summary>
		/// Sums the net amount of each row whose yhe flag is true, after giving that row its
		/// proportional share of the discount. Example: discount 300, total 3000, row amount 1000
		/// gives a share of 300 × 1000 / 3000 = 100 and a net of 900. When total is zero, no share
		/// is taken. Tax handling and rounding follow the summing step.
		/// </summary>
		private int CalcDiscountedAmount(System.Data.DataTable details, decimal discount, decimal total)
		{
			System.Collections.IEnumerator rows = null;
			System.Data.DataRow row;
			decimal amount;
			decimal share;
			decimal net;
			decimal sum = default(decimal);
			try
			{
				rows = details.Rows.GetEnumerator();
				while(rows.MoveNext())
				{
					row = (System.Data.DataRow) rows.Current;
					if(Conversions.ToBoolean(row[(string)global::g.kk.yhe()]))
					{
						amount = Conversions.ToDecimal(row[(string)global::g.kk.yhc()]);
						// This guard avoids dividing by zero; rows then keep their full amount.
						if(decimal.Compare(total, 0m) != 0)
						{
							share = decimal.Divide(decimal.Multiply(discount, amount), total);
						}
						else
						{
							share = 0m;
						}
						net = decimal.Subtract(amount, share);
						sum = decimal.Add(sum, net);
					}
				}
			}
			finally
			{
				if(rows is System.IDisposable)
				{
					(rows as System.IDisposable).Dispose();
				}
			}
			string planPrefix;
			// Outside tax mode the plan-code prefix decides the rounding. Prefix yhg or yhh: the
			// sum is multiplied by (1 + rate) and then truncated, e.g. 900.5 × 1.1 = 990.55
			// becomes 990. Prefix yhi: the sum is rounded half away from zero and RoundOutTax of
			// sum × rate is added.
			if(global::w.ClinicSettings.GetTaxType() == global::w.ClinicSettings.TaxType.OutTax)
			{
				// The plan code must be longer than one character. A null, empty or one-character
				// code, or an unmatched prefix, leaves sum unrounded until the conversion at the
				// end.
				if(_specIns.ins_plancode != null && _specIns.ins_plancode.Length > 1)
				{
					planPrefix = _specIns.ins_plancode.Substring(0, 1);
					if(Operators.CompareString(planPrefix, (string)global::g.kk.yhg(), false) == 0 || Operators.CompareString(planPrefix, (string)global::g.kk.yhh(), false) == 0)
					{
						sum = Conversion.Fix(decimal.Multiply(sum, decimal.Add(1m, global::w.ClinicSettings.GetTaxRate())));
					}
					else
					{
						if(Operators.CompareString(planPrefix, (string)global::g.kk.yhi(), false) == 0)
						{
							sum = decimal.Add(Math.Round(sum, System.MidpointRounding.AwayFromZero), RoundOutTax(decimal.Multiply(sum, global::w.ClinicSettings.GetTaxRate())));
						}
					}
				}
			}
			else
			{
				// In the other tax modes halves round away from zero, e.g. 900.5 becomes 901.
				sum = Math.Round(sum, System.MidpointRounding.AwayFromZero);
			}
			// For an unrounded sum Convert.ToInt32 rounds halves to even, e.g. 900.5 becomes 900,
			// not 901.
			int result = Convert.ToInt32(sum);
			return result;
		}
		/// <summary>
		/// Adds the yhc amount of every row whose yhb flag is false, then rounds the result half
		/// away from zero, e.g. 1200.5 becomes 1201.
		/// </summary>
		private int CalcUnflaggedAmount(System.Data.DataTable details, decimal discount, decimal total)
		{
			System.Collections.IEnumerator rows = null;
			System.Data.DataRow row;
			decimal sum = default(decimal);
			try
			{
				rows = details.Rows.GetEnumerator();
				while(rows.MoveNext())
				{
					row = (System.Data.DataRow) rows.Current;
					if(Conversions.ToBoolean(row[(string)global::g.kk.yhb()]) == false)
					{
						sum = decimal.Add(sum, Conversions.ToDecimal(row[(string)global::g.kk.yhc()]));
					}
				}
			}
			finally
			{
				if(rows is System.IDisposable)
				{
					(rows as System.IDisposable).Dispose();
				}
			}
			sum = Math.Round(sum, System.MidpointRounding.AwayFromZero);
			int result = Convert.ToInt32(sum);
			return result;
		}
		/// <summary>
		/// Reloads the TBL_SPEC rows for accountId and renumbers them from 1 in the order the query
		/// returns them. All updates are built into one batch and sent as a single command.
		/// Example: rows with ids 17, 4 and 9 receive the numbers 1, 2 and 3. Errors are shown in a
		/// message box and are not rethrown.
		/// </summary>
		private void RenumberSpecRows(int accountId)
		{
			System.Data.DataTable specTable = new System.Data.DataTable();
			System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(global::g.kk.ypv() + global::w.ac.TBL_SPEC + global::g.kk.ypz() + Conversions.ToString(accountId) + global::g.kk.altf(), global::w.ac.ConnectionString1);
			adapter.Fill(specTable);
			if(specTable.Rows.Count > 0)
			{
				System.Text.StringBuilder str = new System.Text.StringBuilder();
				int startIndex = 0;
				var lastIndex = specTable.Rows.Count - 1;
				int index = startIndex;
				while(index <= lastIndex)
				{
					System.Data.DataRow specRow = specTable.Rows[index];
					int specId;
					specId = Conversions.ToInteger(specRow[(string)global::g.kk.yhl()]);
					// index + 1 makes the numbering start at 1; each row is addressed by its yhl
					// id.
					str.Append(global::g.kk.yyj() + global::w.ac.TBL_SPEC + global::g.kk.arsr() + Conversions.ToString(index + 1) + global::g.kk.yxq() + Conversions.ToString(specId) + global::g.kk.yqa());
					index += 1;
				}
				System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
				try
				{
					connection.Open();
					System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
					try
					{
						command.CommandText = str.ToString();
						command.ExecuteNonQuery();
					}
					catch(Exception ex)
					{
						ProjectData.SetProjectError(ex);
						System.Windows.Forms.MessageBox.Show(ex.Message);
						ProjectData.ClearProjectError();
					}
					connection.Close();
				}
				finally
				{
					if(connection != null)
					{
						((System.IDisposable)connection).Dispose();
					}
				}
			}
		}
		/// <summary>
		/// An accountId of -1 returns false without querying the database.
		/// </summary>
		private bool IsSpecEmpty(int accountId)
		{
			bool result;
			if(accountId == -1)
			{
				result = false;
			}
			else
			{
				var specTable = new System.Data.DataTable();
				try
				{
					var adapter = new System.Data.SqlClient.SqlDataAdapter(global::g.kk.afpz() + global::w.ac.TBL_SPEC + global::g.kk.yxq() + Conversions.ToString(accountId) + global::g.kk.yqa(), global::w.ac.ConnectionString1);
					adapter.Fill(specTable);
				}
				catch(Exception ex)
				{
					ProjectData.SetProjectError(ex);
					System.Windows.Forms.MessageBox.Show(ex.Message, (string)global::g.kk.yya(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
				}
				// If the fill failed, the table has no rows and the method reports the spec as
				// empty.
				result = specTable.Rows.Count == 0;
			}
			return result;
		}
		private void ShowInputWarning()
		{
			System.Windows.Forms.MessageBox.Show((string)global::g.kk.yyd(), (string)global::g.kk.asbp(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
		}
		internal void SetSpecInsurance(global::w.ac.DataSet_SpecIns specInsurance)
		{
			_specIns = specInsurance;
			ShowSpecInsurance();
		}
		/// <summary>
		/// Runs one update of TBL_SPEC for specId. Any failure is shown in a message box prefixed
		/// with this method's name and is not rethrown.
		/// </summary>
		internal void UpdateSpecAmount(int specId, decimal amount)
		{
			try
			{
				System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
				try
				{
					connection.Open();
					System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
					command.CommandText = global::g.kk.yyj() + global::w.ac.TBL_SPEC + global::g.kk.aocr() + Conversions.ToString(amount) + global::g.kk.yxq() + Conversions.ToString(specId) + global::g.kk.yqa();
					command.ExecuteNonQuery();
				}
				finally
				{
					if(connection != null)
					{
						((System.IDisposable)connection).Dispose();
					}
				}
			}
			catch(Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Windows.Forms.MessageBox.Show(System.Reflection.MethodBase.GetCurrentMethod().Name + global::g.kk.yjy() + ex.Message);
				ProjectData.ClearProjectError();
			}
		}
		/// <summary>
		/// The check helpers share one pattern: append the ypq separator only when message already
		/// has text, append the check's own message, and return false. Callers can run several
		/// checks into one string. message must not be null, because calling Equals on null throws.
		/// </summary>
		private bool CheckDetailCount(ref string message)
		{
			bool isValid = true;
			int detailCount = CountDetailRows();
			if(detailCount == 0)
			{
				if(!message.Equals(""))
				{
					message = message + global::g.kk.ypq();
				}
				message = message + global::g.kk.asat();
				isValid = false;
			}
			bool result = isValid;
			return result;
		}
		private bool CheckNegativeAmounts(ref string message)
		{
			bool isValid = true;
			// Both checks run whatever the result of the first, so a single call can add two
			// messages.
			int firstAmount = GetInsuranceShare();
			if(firstAmount < 0)
			{
				if(!message.Equals(""))
				{
					message = message + global::g.kk.ypq();
				}
				message = message + global::g.kk.asaq() + firstAmount.ToString((string)global::g.kk.yie()) + global::g.kk.asar();
				isValid = false;
			}
			int secondAmount = GetOwnerShare();
			if(secondAmount < 0)
			{
				if(!message.Equals(""))
				{
					message = message + global::g.kk.ypq();
				}
				message = message + global::g.kk.asas() + secondAmount.ToString((string)global::g.kk.yie()) + global::g.kk.asar();
				isValid = false;
			}
			bool result = isValid;
			return result;
		}
		/// <summary>
		/// Splits _specIns.exempt on commas and looks for an exact, case-sensitive element equal to
		/// zaf. Elements are not trimmed, so an element with a leading space does not match. A null
		/// exempt throws.
		/// </summary>
		private bool ContainsExemptCode()
		{
			string[] codes;
			codes = _specIns.exempt.Split(',');
			int startIndex = 0;
			var lastIndex = codes.Length - 1;
			int index = startIndex;
			bool found = false;
			while(index <= lastIndex)
			{
				if(codes[index].Equals(global::g.kk.zaf()))
				{
					found = true;
					break;
				}
				index += 1;
			}
			bool result = found;
			return result;
		}
		private void ShowCalendarForFirstDate(System.Windows.Forms.TextBox dateBox)
		{
			this.Cursor = System.Windows.Forms.Cursors.Default;
			// The offset (-1, Height − 2) places the calendar just under the box's lower-left
			// corner, in screen coordinates.
			System.Drawing.Point location = dateBox.PointToScreen(new System.Drawing.Point(-1, dateBox.Height - 2));
			var resultBox = new System.Windows.Forms.TextBox();
			System.DateTime initialDate;
			// Text that is not a date opens the calendar on today's date.
			if(!Information.IsDate(dateBox.Text))
			{
				initialDate = System.DateTime.Today;
			}
			else
			{
				initialDate = Conversions.ToDate(dateBox.Text);
			}
			// resultBox is a new local text box; the chosen date is handled in the FormClosed
			// handler, and Show(this) opens the calendar modelessly, owned by this form.
			var calendar = new FormCalendar(location, ref resultBox, initialDate);
			calendar.FormClosed += new System.Windows.Forms.FormClosedEventHandler(FirstDateCalendar_FormClosed);
			calendar.Show(this);
		}
		/// <summary>
		/// Same as ShowCalendarForFirstDate except for the FormClosed handler it attaches.
		/// </summary>
		private void ShowCalendarForSecondDate(System.Windows.Forms.TextBox dateBox)
		{
			this.Cursor = System.Windows.Forms.Cursors.Default;
			System.Drawing.Point location = dateBox.PointToScreen(new System.Drawing.Point(-1, dateBox.Height - 2));
			var resultBox = new System.Windows.Forms.TextBox();
			System.DateTime initialDate;
			if(!Information.IsDate(dateBox.Text))
			{
				initialDate = System.DateTime.Today;
			}
			else
			{
				initialDate = Conversions.ToDate(dateBox.Text);
			}
			var calendar = new FormCalendar(location, ref resultBox, initialDate);
			calendar.FormClosed += new System.Windows.Forms.FormClosedEventHandler(SecondDateCalendar_FormClosed);
			calendar.Show(this);
		}
		private void DateTextBox_Enter(object sender, System.EventArgs e)
		{
			// Saves the text so DateTextBox_Validated can restore it when the entry is rejected.
			// DateTextBox2_Enter writes the same field.
			_textBeforeEdit = ((System.Windows.Forms.TextBox) sender).Text;
		}
		private void DateTextBox_Validated(object sender, System.EventArgs e)
		{
			System.Windows.Forms.TextBox dateBox = (System.Windows.Forms.TextBox) sender;
			string errorMessage = "";
			// Valid text is rewritten in the ydn format. Invalid text shows the error, restores
			// the saved text and returns focus to the box. The saved text is cleared in both
			// cases.
			if(global::w.EtcFunction.CheckDate(dateBox.Text, ref errorMessage))
			{
				System.Windows.Forms.TextBox target = dateBox;
				System.DateTime date = Conversions.ToDate(dateBox.Text);
				target.Text = date.ToString((string)global::g.kk.ydn());
				_textBeforeEdit = "";
			}
			else
			{
				var dialog = new DialogDefault(errorMessage, (string)global::g.kk.yxp(), System.Windows.Forms.MessageBoxButtons.OK, System.Drawing.SystemIcons.Exclamation);
				dialog.ShowDialog(this);
				dateBox.Text = _textBeforeEdit;
				_textBeforeEdit = "";
				dateBox.Focus();
			}
		}
		private void TextBox_KeyPress(object sender, System.Windows.Forms.KeyPressEventArgs e)
		{
			// The Enter key is swallowed and replaced by the abos keystrokes; SendWait does not
			// return until they have been processed.
			if(e.KeyChar == '\r')
			{
				e.Handled = true;
				System.Windows.Forms.SendKeys.SendWait((string)global::g.kk.abos());
			}
		}
		private void DateTextBox2_Enter(object sender, System.EventArgs e)
		{
			_textBeforeEdit = ((System.Windows.Forms.TextBox) sender).Text;
		}

	}
}
