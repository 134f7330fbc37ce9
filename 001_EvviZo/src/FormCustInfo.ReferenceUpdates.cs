/*
 * Builds SQL command text by joining strings and, for part of it, runs that text against the
 * database reached through w.ac.ConnectionString1. EscapeSqlText doubles single quotes in the text
 * values it is given before they are placed between quote fragments. BuildSalesDetailInsertSql,
 * BuildCustomerUpdateSql and BuildPetUpdateSql only return text for a caller to execute.
 * InsertPetData, UpdateCustomerReferences and UpdatePetReferences each open, use and dispose their
 * own connection. Failures are handled in three different ways: InsertPetData shows a message box
 * and returns false, the two reference updaters clear the error silently, and the two update
 * builders return an empty string.
 */
#pragma warning disable 1591

namespace EvviZo
{
	public partial class FormCustInfo : System.Windows.Forms.Form
	{
		/// <summary>
		/// Doubles each single quote so the value can sit inside a quoted SQL literal: O'Neil
		/// becomes O''Neil. A null input stays null. String concatenation treats null as empty, so
		/// a null field ends up as an empty literal in the built statement rather than throwing.
		/// </summary>
		private static string EscapeSqlText(string value)
		{
			return value == null ? null : value.Replace("'", "''");
		}
		
		/// <summary>
		/// Returns the text of one insert into the table named by w.ac.TBL_SALES_DETAIL and runs
		/// nothing itself. Only four values come from row; the rest are fixed defaults. Column
		/// lookups, the integer conversion and the two Substring calls can throw. Nothing here
		/// catches those exceptions, so they reach the caller.
		/// </summary>
		internal string BuildSalesDetailInsertSql(int salesNo, System.Data.DataRow row)
		{
			// The line number is always written as 0, right after salesNo in the value list.
			int lineNo = 0;
			string itemCode = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string) global::g.kk.zic()]);
			string itemName = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string) global::g.kk.aawo()]);
			string itemKana = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string) global::g.kk.ahvw()]);
			string itemGroup = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string) global::g.kk.zib()]);
			string settingCode = global::w.ac.pi;
			// The integer column is converted twice: a cell holding "12" becomes 12 and then "12",
			// while non-numeric content throws InvalidCastException. The result is then joined
			// with itemGroup and itemCode through the xtr fragment. The joined text is escaped as
			// a whole only when it is appended below.
			string description = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(row[(string) global::g.kk.zhz()])) + ((string) global::g.kk.xtr()) + itemGroup + ((string) global::g.kk.xtr()) + itemCode + ((string) global::g.kk.aldd());
			// The money fields, remark, flags and extras from here on are constants rather than
			// row data. Quantity starts at 1 and everything numeric is 0.
			decimal amount = 0m;
			string remark = "" ;
			decimal price = 0m;
			int quantity = 1;
			decimal discount = 0m;
			decimal total = 0m;
			bool firstFlag = false;
			bool secondFlag = false;
			bool thirdFlag = true;
			string codePrefix = (string) global::g.kk.yhy();
			// Both substrings need w.ac.pi to hold at least two characters. A value such as "AB"
			// yields "A" here and "B" for secondCode below, while a shorter or null value throws
			// before any text is built.
			string firstCode = global::w.ac.pi.Substring(0, 1);
			string codeSeparator = (string) global::g.kk.yve();
			string secondCode = global::w.ac.pi.Substring(1, 1);
			string codeSuffix = (string) global::g.kk.alde();
			decimal firstExtra = 0m;
			decimal secondExtra = 0m;
			System.Text.StringBuilder sql = new System.Text.StringBuilder();
			// Only fixed text is appended until salesNo appears. After that, values follow in a
			// set order: text values sit between the zfi and ydw fragments, and numbers are
			// preceded by ypo. Adding, removing or moving a value must keep that order in step
			// with the fixed text above.
			sql.Append((string) global::g.kk.zej()  + global::w.ac.TBL_SALES_DETAIL) ;
			sql.Append((string) global::g.kk.aldf()) ;
			sql.Append((string) global::g.kk.aazv()) ;
			sql.Append((string) global::g.kk.aldg()) ;
			sql.Append((string) global::g.kk.aldh()) ;
			sql.Append((string) global::g.kk.aldi()) ;
			sql.Append((string) global::g.kk.aazu()) ;
			sql.Append((string) global::g.kk.aazw()) ;
			sql.Append((string) global::g.kk.aazx()) ;
			sql.Append((string) global::g.kk.aazy()) ;
			sql.Append((string) global::g.kk.aldj()) ;
			sql.Append((string) global::g.kk.aldk()) ;
			sql.Append((string) global::g.kk.aazz()) ;
			sql.Append((string) global::g.kk.aldl()) ;
			sql.Append((string) global::g.kk.aldm()) ;
			sql.Append((string) global::g.kk.aldn()) ;
			sql.Append((string) global::g.kk.aldo()) ;
			sql.Append((string) global::g.kk.aldp()) ;
			sql.Append((string) global::g.kk.aldq()) ;
			sql.Append((string) global::g.kk.aldr()) ;
			sql.Append((string) global::g.kk.aeii()) ;
			sql.Append((string) global::g.kk.alds()) ;
			sql.Append((string) global::g.kk.aldt()) ;
			sql.Append((string) global::g.kk.aldu()) ;
			sql.Append((string) global::g.kk.zfh()) ;
			sql.Append(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(salesNo) + ((string) global::g.kk.ypo())  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(lineNo)) ;
			sql.Append((string) global::g.kk.zfi()  + EscapeSqlText(itemCode) + ((string) global::g.kk.ydw())) ;
			sql.Append((string) global::g.kk.zfi()  + EscapeSqlText(itemName) + ((string) global::g.kk.ydw())) ;
			sql.Append((string) global::g.kk.zfi()  + EscapeSqlText(itemKana) + ((string) global::g.kk.ydw())) ;
			sql.Append((string) global::g.kk.zfi()  + EscapeSqlText(itemGroup) + ((string) global::g.kk.ydw())) ;
			sql.Append((string) global::g.kk.zfi()  + settingCode + ((string) global::g.kk.ydw())) ;
			sql.Append((string) global::g.kk.zfi()  + EscapeSqlText(description) + ((string) global::g.kk.ydw())) ;
			sql.Append((string) global::g.kk.ypo()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(amount)) ;
			sql.Append((string) global::g.kk.zfi()  + remark + ((string) global::g.kk.ydw())) ;
			sql.Append((string) global::g.kk.ypo()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(price)) ;
			sql.Append((string) global::g.kk.ypo()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(quantity)) ;
			sql.Append((string) global::g.kk.ypo()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(discount)) ;
			sql.Append((string) global::g.kk.ypo()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(total)) ;
			// Booleans are written as 1 or 0, so with the defaults above these three appends
			// produce 0, 0 and 1.
			sql.Append((string) global::g.kk.ypo()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(firstFlag ? 1 : 0)) ;
			sql.Append((string) global::g.kk.ypo()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(secondFlag ? 1 : 0)) ;
			sql.Append((string) global::g.kk.ypo()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(thirdFlag ? 1 : 0)) ;
			sql.Append((string) global::g.kk.zfi()  + codePrefix + ((string) global::g.kk.ydw())) ;
			sql.Append((string) global::g.kk.zfi()  + firstCode + ((string) global::g.kk.ydw())) ;
			sql.Append((string) global::g.kk.zfi()  + codeSeparator + ((string) global::g.kk.ydw())) ;
			sql.Append((string) global::g.kk.zfi()  + secondCode + ((string) global::g.kk.ydw())) ;
			sql.Append((string) global::g.kk.zfi()  + codeSuffix + ((string) global::g.kk.ydw())) ;
			sql.Append((string) global::g.kk.ypo()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(firstExtra)) ;
			sql.Append((string) global::g.kk.ypo()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(secondExtra)) ;
			// The timestamp is taken once, when the text is built, and formatted with the pattern
			// from aldv. It therefore records the build time, not the time the caller executes the
			// statement.
			System.DateTime now = Microsoft.VisualBasic.DateAndTime.Now;
			sql.Append((string) global::g.kk.zfi() + now.ToString((string) global::g.kk.aldv()) + ((string) global::g.kk.ydw())) ;
			sql.Append((string) global::g.kk.ytg()) ;
			return sql.ToString();
		}
		
		
		private void DoNothing()
		{
		}
		
		/// <summary>
		/// Inserts one row into the table named by w.ac.TBL_PETDATA from id, code and name,
		/// followed by three zhq fragments. Returns true only after ExecuteNonQuery completes and
		/// the connection is disposed. Any failure, including a bad connection string or a failed
		/// Open, shows a message box and returns false.
		/// </summary>
		private bool InsertPetData(int id, string code, string name)
		{
			bool succeeded = false;
			string sql;
			System.Data.SqlClient.SqlConnection connection;
			System.Data.SqlClient.SqlCommand command;
			string[] message;
			try {
				sql = (string) global::g.kk.zej()  + global::w.ac.TBL_PETDATA;
				sql = sql + ((string) global::g.kk.aarr())  + ((string) global::g.kk.zgb())  + ((string) global::g.kk.zge())  + ((string) global::g.kk.zgf())  + ((string) global::g.kk.aars())  + ((string) global::g.kk.zgg())  + ((string) global::g.kk.zfh());
				// id is written as a bare number, while code and name are escaped and wrapped in
				// the text fragments. For example, a name of Rex's appears as Rex''s in the
				// statement.
				sql = sql + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(id) + ((string) global::g.kk.zfi())  + EscapeSqlText(code) + ((string) global::g.kk.ydw())  + ((string) global::g.kk.zfi())  + EscapeSqlText(name) + ((string) global::g.kk.ydw())  + ((string) global::g.kk.zhq())  + ((string) global::g.kk.zhq())  + ((string) global::g.kk.zhq())  + ((string) global::g.kk.ytg());
				connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
				// The inner finally disposes the connection even when Open or ExecuteNonQuery
				// throws. The exception then continues to the outer catch.
				try {
					connection.Open();
					command = connection.CreateCommand();
					command.CommandText = sql;
					command.ExecuteNonQuery();
				}
				finally {
					if (connection != null) {
						((System.IDisposable) connection).Dispose();
					}
				}
				// Reached only after the statement ran without an exception.
				succeeded = true;
			} catch (System.Exception ex) {
				Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
				succeeded = false;
				// string.Concat joins eight pieces: fixed texts alternate with code, name, code
				// again and finally the exception message. The user thus sees which record failed
				// and the reason reported by the provider.
				message = new string[8];
				message[0] = (string) global::g.kk.aikh() ;
				message[1] = code;
				message[2] = (string) global::g.kk.alcx() ;
				message[3] = name;
				message[4] = (string) global::g.kk.alcy() ;
				message[5] = code;
				message[6] = (string) global::g.kk.alcz() ;
				message[7] = ex.Message;
				System.Windows.Forms.MessageBox.Show(string.Concat(message), (string) global::g.kk.aaca() , System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
				Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
			}
			return succeeded;
		}
		/// <summary>
		/// Calls EtcFunction.CreateRecordInfoFile with both numbers, in the same order, only when
		/// ClinicSettings.IsUseRecordInfoFile returns true. Otherwise it does nothing.
		/// </summary>
		private void SendLinkUpdate(int first, int second)
		{
			if (global::w.ClinicSettings.IsUseRecordInfoFile()) {
				global::w.EtcFunction.CreateRecordInfoFile(first, second);
			}
		}
		
		
		/// <summary>
		/// Opens DialogSalesInsData modally, owned by this form, for the DataRow stored in
		/// _salesMenu.Tag. A Tag holding another type fails the cast, and the catch shows the error
		/// text in a message box. A null Tag passes the cast as null and is handed to the dialog
		/// constructor as is.
		/// </summary>
		private void OnSalesMenuItemClicked(object sender, System.Windows.Forms.ToolStripItemClickedEventArgs e)
		{
			try {
				System.Data.DataRow row = (System.Data.DataRow) _salesMenu.Tag;
				DialogSalesInsData dialog = new DialogSalesInsData(row);
				dialog.ShowDialog(this);
			} catch (System.Exception ex) {
				Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
				System.Windows.Forms.MessageBox.Show((string) global::g.kk.alcv()  + ex.Message, (string) global::g.kk.alcw() , System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
				Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
			}
		}
		/// <summary>
		/// Runs three statements in sequence over one connection, against w.ac.TBL_VISITOR,
		/// w.ac.TBL_HOSP and w.ac.TBL_RESERVE, with values from customer. They are separate
		/// commands with no transaction. If the second throws, the first stays applied and the
		/// third never runs. Any exception is put into the VB error state and then cleared, so the
		/// method returns normally and the caller cannot tell what ran.
		/// </summary>
		private void UpdateCustomerReferences(w.CustomerRecord customer)
		{
			try {
				System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
				try {
					// Creating the command before Open is fine, because the connection only has to
					// be open when the command executes.
					System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
					connection.Open();
					System.Text.StringBuilder sql = new System.Text.StringBuilder();
					System.DateTime today;
					sql.Append((string) global::g.kk.yyj()  + global::w.ac.TBL_VISITOR);
					// x and mh are escaped separately and joined by the xtr fragment inside one
					// opening and closing pair. The TBL_HOSP statement below joins them the same
					// way.
					sql.Append((string) global::g.kk.alcl()  + EscapeSqlText(customer.x) + ((string) global::g.kk.xtr())  + EscapeSqlText(customer.mh) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.alcm()  + EscapeSqlText(customer.mi) + ((string) global::g.kk.ydw()));
					// customer.w is converted with Conversions.ToString instead of being escaped.
					// The same alcn fragment carries it in the TBL_HOSP statement too.
					sql.Append((string) global::g.kk.alcn()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(customer.w) + ((string) global::g.kk.ydw()));
					today = Microsoft.VisualBasic.DateAndTime.Today;
					// Today has a midnight time, so formatting it with the ydn pattern carries
					// only the current date.
					sql.Append((string) global::g.kk.alcg() + today.ToString((string) global::g.kk.ydn()) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.yqa()) ;
					command.CommandText = sql.ToString();
					command.ExecuteNonQuery();
					// Clear empties the builder so the next statement starts fresh. The single
					// command object is reused simply by replacing its CommandText.
					sql.Clear();
					sql.Append((string) global::g.kk.yyj()  + global::w.ac.TBL_HOSP);
					sql.Append((string) global::g.kk.alco()  + EscapeSqlText(customer.x) + ((string) global::g.kk.xtr())  + EscapeSqlText(customer.mh) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.alcp()  + EscapeSqlText(customer.mi) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.alcn()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(customer.w) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.alcj()) ;
					sql.Append((string) global::g.kk.yqa()) ;
					command.CommandText = sql.ToString();
					command.ExecuteNonQuery();
					sql.Clear();
					// The digit count is read from ClinicSettings at call time and written as a
					// number ahead of customer.mf. A change to that setting therefore changes the
					// third statement without any change here.
					int custNoDigit = global::w.ClinicSettings.GetCustNoDigit();
					sql.Append((string) global::g.kk.yyj()  + global::w.ac.TBL_RESERVE);
					sql.Append((string) global::g.kk.alae()  + EscapeSqlText(customer.x) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.alaf()  + EscapeSqlText(customer.mh) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.alcq()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(custNoDigit) + ((string) global::g.kk.alcr())  + EscapeSqlText(customer.mf) + ((string) global::g.kk.ydw()));
					today = Microsoft.VisualBasic.DateAndTime.Today;
					sql.Append((string) global::g.kk.abbw() + today.ToString((string) global::g.kk.ydn()) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.yqa()) ;
					command.CommandText = sql.ToString();
					command.ExecuteNonQuery();
				}
				finally {
					if (connection != null) {
						((System.IDisposable) connection).Dispose();
					}
				}
			} catch (System.Exception ex) {
				Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
				Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
			}
		}
		/// <summary>
		/// Follows the same pattern as UpdateCustomerReferences but takes its values from pet: the
		/// same three tables, one shared connection, no transaction and the same silent clearing of
		/// any error. Its third statement writes more pet values, including the number pet.aas.
		/// </summary>
		private void UpdatePetReferences(w.PetRecord pet)
		{
			try {
				System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
				try {
					System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
					connection.Open();
					System.Text.StringBuilder sql = new System.Text.StringBuilder();
					System.DateTime today;
					sql.Append((string) global::g.kk.yyj()  + global::w.ac.TBL_VISITOR);
					sql.Append((string) global::g.kk.alcd()  + EscapeSqlText(pet.c) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.alce()  + EscapeSqlText(pet.Q) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.alcf()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(pet.w) + ((string) global::g.kk.ydw()));
					today = Microsoft.VisualBasic.DateAndTime.Today;
					sql.Append((string) global::g.kk.alcg() + today.ToString((string) global::g.kk.ydn()) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.yqa()) ;
					command.CommandText = sql.ToString();
					command.ExecuteNonQuery();
					sql.Clear();
					sql.Append((string) global::g.kk.yyj()  + global::w.ac.TBL_HOSP);
					sql.Append((string) global::g.kk.alch()  + EscapeSqlText(pet.c) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.alci()  + EscapeSqlText(pet.Q) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.alcf()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(pet.w) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.alcj()) ;
					sql.Append((string) global::g.kk.yqa()) ;
					command.CommandText = sql.ToString();
					command.ExecuteNonQuery();
					sql.Clear();
					int custNoDigit = global::w.ClinicSettings.GetCustNoDigit();
					sql.Append((string) global::g.kk.yyj()  + global::w.ac.TBL_RESERVE);
					sql.Append((string) global::g.kk.alck()  + EscapeSqlText(pet.c) + ((string) global::g.kk.ydw()));
					// pet.aas is written as a bare number with no closing fragment after it, so
					// the akzv fragment follows the digits directly.
					sql.Append((string) global::g.kk.akyv()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(pet.aas));
					sql.Append((string) global::g.kk.akzv()  + EscapeSqlText(pet.O) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.akzw()  + EscapeSqlText(pet.L) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.aate()  + EscapeSqlText(pet.aao) + ((string) global::g.kk.ydw()));
					today = Microsoft.VisualBasic.DateAndTime.Today;
					sql.Append((string) global::g.kk.abbw() + today.ToString((string) global::g.kk.ydn()) + ((string) global::g.kk.ydw()));
					sql.Append((string) global::g.kk.yqa()) ;
					command.CommandText = sql.ToString();
					command.ExecuteNonQuery();
				}
				finally {
					if (connection != null) {
						((System.IDisposable) connection).Dispose();
					}
				}
			} catch (System.Exception ex) {
				Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
				Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
			}
		}
		/// <summary>
		/// Returns the text of an update for w.ac.TBL_CUSTDATA built from customer's fields,
		/// without executing it. On any exception the partial text is dropped and an empty string
		/// comes back. A null customer, for example, fails at the first field access and yields an
		/// empty string, so callers must check for an empty result before running it.
		/// </summary>
		private string BuildCustomerUpdateSql(w.CustomerRecord customer)
		{
			System.Text.StringBuilder sql = new System.Text.StringBuilder();
			try {
				sql.Append((string) global::g.kk.yyj()  + global::w.ac.TBL_CUSTDATA);
				sql.Append((string) global::g.kk.alae()  + EscapeSqlText(customer.x) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alaf()  + EscapeSqlText(customer.mh) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alag()  + EscapeSqlText(customer.g) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alah()  + EscapeSqlText(customer.c) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alai()  + EscapeSqlText(customer.F) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alaj()  + EscapeSqlText(customer.b) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alak()  + EscapeSqlText(customer.Q) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alal()  + EscapeSqlText(customer.mi) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alam()  + EscapeSqlText(customer.W) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alan()  + EscapeSqlText(customer.h) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alao()  + EscapeSqlText(customer.e) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alap()  + EscapeSqlText(customer.mj) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alaq()  + EscapeSqlText(customer.v) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alar()  + EscapeSqlText(customer.G) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alas()  + EscapeSqlText(customer.H) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alat()  + EscapeSqlText(customer.r) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alau()  + EscapeSqlText(customer.z) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alav()  + EscapeSqlText(customer.q) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alaw()  + EscapeSqlText(customer.K) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alax()  + EscapeSqlText(customer.s) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alay()  + EscapeSqlText(customer.y) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alaz()  + EscapeSqlText(customer.mn) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alba()  + EscapeSqlText(customer.t) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albb()  + EscapeSqlText(customer.M) + ((string) global::g.kk.ydw()));
				// mo and mp go through Conversions.ToString rather than EscapeSqlText, yet they
				// are still closed with the ydw fragment like the escaped text values.
				sql.Append((string) global::g.kk.albc()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(customer.mo) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albd()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(customer.mp) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.agit()  + EscapeSqlText(customer.E) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albe()  + EscapeSqlText(customer.S) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albf()  + EscapeSqlText(customer.mr) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albg()  + EscapeSqlText(customer.X) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albh()  + EscapeSqlText(customer.N) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albi()  + EscapeSqlText(customer.A) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albj()  + EscapeSqlText(customer.j) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albk()  + EscapeSqlText(customer.mt) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albl()  + EscapeSqlText(customer.mu) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albm()  + EscapeSqlText(customer.J) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albn()  + EscapeSqlText(customer.V) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albo()  + EscapeSqlText(customer.D) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albp()  + EscapeSqlText(customer.R) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albq()  + EscapeSqlText(customer.mv) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albr()  + EscapeSqlText(customer.T) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albs()  + EscapeSqlText(customer.O) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albt()  + EscapeSqlText(customer.L) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albu()  + EscapeSqlText(customer.B) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.albv()  + EscapeSqlText(customer.U) + ((string) global::g.kk.ydw()));
				// customer.mf is placed after every other value, under the aaqe fragment, and yqa
				// then ends the text.
				sql.Append((string) global::g.kk.aaqe()  + EscapeSqlText(customer.mf) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.yqa()) ;
			} catch (System.Exception ex) {
				Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
				string empty = "";
				Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
				return empty;
			}
			return sql.ToString();
		}
		/// <summary>
		/// Returns the text of an update for w.ac.TBL_PETDATA built from pet. Like
		/// BuildCustomerUpdateSql, it yields an empty string on any exception, including a null
		/// pet. pet.w is copied into custNo first and appended near the end, after all the field
		/// values.
		/// </summary>
		private string BuildPetUpdateSql(w.PetRecord pet)
		{
			System.Text.StringBuilder sql = new System.Text.StringBuilder();
			int custNo;
			try {
				custNo = pet.w;
				sql.Append((string) global::g.kk.yyj()  + global::w.ac.TBL_PETDATA);
				sql.Append((string) global::g.kk.akyp()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(pet.aam));
				sql.Append((string) global::g.kk.akyq()  + EscapeSqlText(pet.aan) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.agjs()  + EscapeSqlText(pet.aao) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.aara()  + EscapeSqlText(pet.aap) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akyr()  + EscapeSqlText(pet.aaq) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.agjv()  + EscapeSqlText(pet.c) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akys()  + EscapeSqlText(pet.g) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akyt()  + EscapeSqlText(pet.F) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akyu()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(pet.aar) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akyv()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(pet.aas));
				// When pet.aas is 0, empty text is written in place of pet.b. For any other
				// number, such as 2, the escaped pet.b is written.
				sql.Append((string) global::g.kk.akyw()  + ((pet.aas != 0) ? EscapeSqlText(pet.b) : "") + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akyx()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(pet.aat) + ((string) global::g.kk.akyy())  + EscapeSqlText(pet.Q) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akyz()  + EscapeSqlText(pet.aau) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akza()  + EscapeSqlText(pet.W) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzb()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(pet.aav) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzc()  + EscapeSqlText(pet.h) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzd()  + EscapeSqlText(pet.e) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akze()  + EscapeSqlText(pet.aaw) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzf()  + EscapeSqlText(pet.v) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzg()  + EscapeSqlText(pet.G) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzh()  + EscapeSqlText(pet.H) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzi()  + EscapeSqlText(pet.r) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzj()  + EscapeSqlText(pet.z) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzk()  + EscapeSqlText(pet.q) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzl()  + EscapeSqlText(pet.s) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzm()  + EscapeSqlText(pet.d) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzn()  + EscapeSqlText(pet.y) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzo()  + EscapeSqlText(pet.aax) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzp()  + EscapeSqlText(pet.t) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzq()  + EscapeSqlText(pet.M) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzr()  + EscapeSqlText(pet.K) + ((string) global::g.kk.ydw()));
				// A null pet.R is written as empty text between the akzs and ydw fragments.
				sql.Append((string) global::g.kk.akzs()  + ((pet.R != null) ? EscapeSqlText(pet.R) : "") + ((string) global::g.kk.ydw()));
				// Both names are looked up from ClinicSettings by pet.O while the text is built,
				// so they reflect the settings at that moment. pet.O itself is written two lines
				// below.
				sql.Append((string) global::g.kk.akzt()  + EscapeSqlText(global::w.ClinicSettings.GetInsCorpName(pet.O)) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzu()  + EscapeSqlText(global::w.ClinicSettings.GetInsPlanName(pet.O)) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzv()  + EscapeSqlText(pet.O) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzw()  + EscapeSqlText(pet.L) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzx()  + EscapeSqlText(pet.B) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.akzy()  + EscapeSqlText(pet.U) + ((string) global::g.kk.ydw()));
				// akzz is appended on its own, with no value from pet.
				sql.Append((string) global::g.kk.akzz()) ;
				sql.Append((string) global::g.kk.alaa()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(pet.abd) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.aarb()  + EscapeSqlText(pet.o) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alab()  + EscapeSqlText(pet.p) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alac()  + EscapeSqlText(pet.Z) + ((string) global::g.kk.ydw()));
				sql.Append((string) global::g.kk.alad()  + EscapeSqlText(pet.I) + ((string) global::g.kk.ydw()));
				// custNo is written as a bare number, and only the closing yqa fragment follows
				// it.
				sql.Append((string) global::g.kk.ypz()  + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(custNo));
				sql.Append((string) global::g.kk.yqa()) ;
			} catch (System.Exception ex) {
				Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
				string empty = "";
				Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
				return empty;
			}
			return sql.ToString();
		}
	}
}

#pragma warning restore 1591
