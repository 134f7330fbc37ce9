/*
 * Writes one text record built from a database row, selected by PrPetID, to a new file in a folder
 * named by a setting. CreateRecordInfoFile checks that the folder exists and then parses several
 * settings into static fields of EtcFunction. It then loads the row with a SQL query, gets an
 * optional column-name line from BuildRecordHeader and the data line from BuildRecordLine, and
 * writes them to a file named with the current time. BuildRecordHeader, BuildRecordLine and
 * ConvertKana all read those static fields, so the parsing step must run before any of them. Each
 * failure shows a warning box and makes CreateRecordInfoFile return false, except a settings parse
 * error, which warns and carries on.
 */
using System;
using System.Data;
using System.Data.OleDb;
using System.Data.SqlClient;
using System.IO;
using System.Text;
using System.Drawing.Printing;
using System.Windows.Forms;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using C1.Win.BarCode;
using C1.Win.C1FlexGrid;
using C1.Win.C1Input;
using C1.Win.C1Chart;
using C1.Win.C1Command;
using C1.Win.C1Sizer;
using C1.Win.C1SuperTooltip;
using C1.C1Excel;
using C1.C1Report;
using System.Management;



namespace w
{
	 internal partial class EtcFunction
	{
        /// <summary>
        /// レコード情報保存ファイル作成処理
        /// </summary>
        /// <param name="PrPetID">ペット識別番号</param>
        /// <param name="PrHokenMode">保険申請種別</param>
        /// <returns>処理結果</returns>
		internal static bool CreateRecordInfoFile(int PrPetID, int PrHokenMode)
		{
			// The result starts as false, and each failure path sets false again and returns
			// early. Only reaching the end of the method sets true, so a false return always comes
			// after a message box.
			bool result = false;

			//初期化処理
			string OpPath = ClinicSettings.GetRecordInfoSetting((String)global::g.kk.aavb());
			//レコード情報保存先ファイルパスの先頭の「"」消去
			char[] leadingQuotes = new char[]
			{
				'"'
			};
			OpPath = OpPath.TrimStart(leadingQuotes);
			//レコード情報保存先ファイルパスの末尾の「"」消去
			char[] trailingQuotes = new char[]
			{
				'"'
			};
			OpPath = OpPath.TrimEnd(trailingQuotes);
			// Whitespace is trimmed only after the quotes are removed, so spaces that were inside
			// the quotes are dropped too: the text "C:\out " in quotes becomes C:\out.
			OpPath = OpPath.Trim();
			//パス名最後に区切り文字が無い場合は付加する
			if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(OpPath, "", false) != 0 && 
                !OpPath.EndsWith((String)global::g.kk.xpx()))
			{
				// The separator from xpx is added only to a non-empty path that lacks it. An empty
				// setting stays empty, and Directory.Exists("") returns false, so a blank folder
				// setting leads to the missing-folder warning below.
				OpPath += (String)global::g.kk.xpx();
			}
			// Both a missing folder and an exception raised during the check end the method with
			// false. Each case shows its own message text, and both messages include OpPath.
			try
			{
				//ディレクトリの存在チェック
				if (!Directory.Exists(OpPath))
				{
					// Every message box in this method uses the same caption, aave, and the
					// Exclamation icon.
					MessageBox.Show((String)global::g.kk.aavc() + OpPath + (String)global::g.kk.aavd(), (String)global::g.kk.aave(),
						MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					result = false;
					return result;
				}
			}
			catch (Exception ex)
			{
				// SetProjectError records the exception in the Visual Basic Err object, and
				// ClearProjectError resets it before returning. Every catch block in this file
				// follows the same pair of calls.
				ProjectData.SetProjectError(ex);
				MessageBox.Show("" + (String)global::g.kk.xua() + OpPath + (String)global::g.kk.aavf(), (String)global::g.kk.aave(), 
					MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				result = false;
				ProjectData.ClearProjectError();
				return result;
			}
			try
			{
                // Settings are parsed into static fields that BuildRecordHeader and BuildRecordLine read later.
                // If parsing throws, the warning below is shown and the method carries on with
                // whatever fields were set before the failure or kept from an earlier call.
                string fileSetting = ClinicSettings.GetRecordInfoSetting((String)global::g.kk.aavg()).Trim();
                // The output extension comes from this setting. The record_quote_values flag is only ever set to
                // true here and is never reset to false in this method.
                if (fileSetting.StartsWith((String)global::g.kk.aavh()))
				{
					record_file_extension = (String)global::g.kk.aapn();
                    // Contains is tested first, so the Split indexing [1] only runs when zae is
                    // present and at least two pieces exist. Only the second piece, trimmed, is
                    // compared with zaf, and any pieces after it are ignored.
                    if (fileSetting.Contains((String)global::g.kk.zae()) &&
						Microsoft.VisualBasic.CompilerServices.Operators.CompareString(
                            Strings.Split(fileSetting, (String)global::g.kk.zae(), -1, Microsoft.VisualBasic.CompareMethod.Binary)[1].Trim(), (String)global::g.kk.zaf(), false
                        ) == 0)
					{
						record_quote_values = true;
					}
				}
				else
				{
					// When fileSetting does not start with aavh, the aanz extension is used and
					// record_quote_values is left untouched.
					record_file_extension = (String)global::g.kk.aanz();
				}
                // CompareString with TextCompare false compares ordinally and case-sensitively. It
                // also treats null and "" as equal, so a missing setting never matches zaf here
                // and the header is turned off.
                record_with_header = Microsoft.VisualBasic.CompilerServices.Operators.CompareString(
                    ClinicSettings.GetRecordInfoSetting((String)global::g.kk.aavi()), (String)global::g.kk.zaf(), false
                ) == 0;
                // record_owner_items must hold at least 9 entries and record_pet_items at least 8, because they are indexed up
                // to record_owner_items[8] and record_pet_items[7] here and in BuildRecordHeader. A shorter list throws
                // IndexOutOfRangeException, which the catch below reports.
                record_owner_items = Strings.Split(ClinicSettings.GetRecordInfoSetting((String)global::g.kk.aavj()), (String)global::g.kk.zae(), -1, Microsoft.VisualBasic.CompareMethod.Binary);
				// Strings.Split returns a one-element array for a null or empty setting. A blank
				// item list therefore still reaches the index checks below and throws there.
				record_pet_items = Strings.Split(ClinicSettings.GetRecordInfoSetting((String)global::g.kk.aavk()), (String)global::g.kk.zae(), -1, 
                    Microsoft.VisualBasic.CompareMethod.Binary);
				// The kana style maps to record_kana_style as 0, 1 or 2. Any value that matches no option falls
				// back to 0, the same as the first option.
				string kanaSetting = ClinicSettings.GetRecordInfoSetting((String)global::g.kk.aavl());
				if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(kanaSetting, (String)global::g.kk.ylh(), 
                    false) == 0)
				{
					// In ConvertKana, style 0 produces hiragana, style 1 full-width katakana and
					// style 2 half-width katakana.
					record_kana_style = 0;
				}
				else
				{
				    if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(kanaSetting, (String)global::g.kk.zaf(), 
                        false) == 0)
					{
						record_kana_style = 1;
					}
					else
					{
						if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(kanaSetting, (String)global::g.kk.zag(), 
                            false) == 0)
						{
							record_kana_style = 2;
						}
						else
						{
							record_kana_style = 0;
						}
					}
				}
                // When record_with_claim_kind is on, both the header and the data line gain one
                // last column, which carries PrHokenMode as text.
                record_with_claim_kind = Microsoft.VisualBasic.CompilerServices.Operators.CompareString(ClinicSettings.GetRecordInfoSetting((String)global::g.kk.aavm()), (String)global::g.kk.zaf(), 
                    false) == 0;
				// record_owner_items[0], record_owner_items[8], record_pet_items[5] and record_pet_items[6] hold a flag followed by an option, separated
				// by xpw, and the option is read from index 1. If an entry has no xpw part, the
				// lookup throws and ends parsing.
				record_owner_code_as_number = (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(Strings.Split(record_owner_items[0], 
                    (String)global::g.kk.xpw(), -1, Microsoft.VisualBasic.CompareMethod.Binary)[1].Trim(), 
                    (String)global::g.kk.zaf(), false) == 0);
				// Conversions.ToInteger turns the option text into a number, and a non-numeric
				// option throws InvalidCastException. BuildRecordLine treats only the value 1
				// specially; any other number writes the plain address.
				record_address_option = Conversions.ToInteger(Strings.Split(record_owner_items[8], (String)global::g.kk.xpw(), -1, 
                    Microsoft.VisualBasic.CompareMethod.Binary)[1]);
				// The pieces of record_pet_items[0] are the on-flag, then the numbers option, then
				// the separator option. For example, pieces [flag, zaf, zaf] set both flags to
				// true, and pieces [flag, zaf] set only the first flag.
				string[] birthDateSetting = Strings.Split(record_pet_items[0], (String)global::g.kk.xpw(), -1,
					Microsoft.VisualBasic.CompareMethod.Binary);
				// The birth date options are optional. With fewer than 2 parts, record_birth_date_as_numbers and record_birth_date_no_separator are
				// not assigned and keep their values from the previous call.
				if (birthDateSetting.Length >= 2)
				{
					record_birth_date_as_numbers = (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(birthDateSetting[1].Trim(),
                        (String)global::g.kk.zaf(), false) == 0);
					int removeSeparator;
					// With exactly two pieces there is no third option. The separator flag is then
					// set to false instead of keeping its earlier value.
					if (birthDateSetting.Length < 3)
					{ removeSeparator = 0; }
					else
					{
						if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(birthDateSetting[2].Trim(), 
                            (String)global::g.kk.zaf(), false) == 0)
						{ removeSeparator = 1; }
						else
						{ removeSeparator = 0; }
					}

					record_birth_date_no_separator = (removeSeparator != 0);
				}
				// A non-numeric option here throws and stops parsing. record_weight_converted,
				// which is assigned after this line, then keeps its value from the previous call.
				record_sex_text_style = Conversions.ToInteger(Strings.Split(record_pet_items[5], (String)global::g.kk.xpw(), -1, 
                    Microsoft.VisualBasic.CompareMethod.Binary)[1]);
                // Unlike the owner-code option, this piece is compared without Trim. An option
                // with a space before zaf therefore does not match and leaves weight conversion
                // off.
                record_weight_converted = (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(Strings.Split(record_pet_items[6], 
                    (String)global::g.kk.xpw(), -1, Microsoft.VisualBasic.CompareMethod.Binary)[1], 
                    (String)global::g.kk.zaf(), false) == 0);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
                // The message shows the exception text between aavn and aavo. No return follows,
                // so the method goes on to query and write with the flags as they now stand.
                MessageBox.Show("" + (String)global::g.kk.aavn() + ex.Message+ 
                    (String)global::g.kk.aavo(), (String)global::g.kk.aave(), 
					MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				ProjectData.ClearProjectError();
			}
			// The query, the record building and the file write share one try block. Any exception
			// in them, including ones from BuildRecordLine, reaches one of the three catch blocks
			// below.
			try
			{
                //レコード情報用テーブルの作成
				DataTable petTable = new DataTable();
                // The finally block disposes the connection even when Open or ExecuteReader
                // throws, and the exception still propagates to the catch blocks below.
                System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(ac.ConnectionString1);
				try
				{
                    connection.Open();
                    System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
                    // PrPetID is an int, so only digits and possibly a minus sign are added to the
                    // command text.
                    command.CommandText = (String)global::g.kk.ypv() + ac.TBL_CUSTDATA + 
                        (String)global::g.kk.yth() + ac.TBL_PETDATA + 
                        (String)global::g.kk.aavp() + 
                        Conversions.ToString(PrPetID) + 
                        (String)global::g.kk.aavq();
                    // When no row matches, petTable is empty and Rows[0] below throws
                    // IndexOutOfRangeException. The general catch then shows that exception's
                    // message and returns false.
                    petTable.Load(command.ExecuteReader());
				}
				finally
				{
                    if (connection != null)
                    {
                        ((IDisposable)connection).Dispose();
                    }
				}
				StringBuilder record = new StringBuilder();
				// When record_with_header is on, a column-name line written by BuildRecordHeader comes first, followed by the
				// ypq separator and then the data line.
				if (record_with_header)
				{
					record.Append(BuildRecordHeader());
					// The ypq separator goes between the header and the data line. Nothing is
					// appended after the data line, so the file does not end with that separator.
					record.Append((String)global::g.kk.ypq());
				}
				// Only the first row is used, even when the query returns several.
				record.Append(BuildRecordLine(petTable.Rows[0], PrHokenMode));
                //レコード情報保存新規ファイル名の作成
                string fileName = OpPath + (String)global::g.kk.aavr() + 
					DateAndTime.Now.ToString((String)global::g.kk.aavs()) + record_file_extension;
                // The false argument overwrites any existing file of the same name. How often two
                // calls can produce the same name depends on the aavs time format. An unknown
                // encoding name from zzp makes Encoding.GetEncoding throw ArgumentException, which
                // the general catch handles.
                System.IO.StreamWriter writer = new System.IO.StreamWriter(fileName, false, Encoding.GetEncoding((String)global::g.kk.zzp()));
				try
				{
					//新規作成ファイルにレコード情報を書き込む
					writer.Write(record.ToString());
				}
				finally
				{
                    // Disposing the writer flushes the buffered text to disk. The method reaches
                    // the success path only after this finally block has run.
                    if (writer != null)
                    {
                        ((IDisposable)writer).Dispose();
                    }
				}
			}
			catch (IOException ex)
			{
				// IOException also covers its subclasses, such as DirectoryNotFoundException and
				// PathTooLongException. It also covers a file that is locked by another process.
				ProjectData.SetProjectError(ex);
                //指定されたレコード情報保存新規ファイルへ
                //のアクセスが不正な場合： IO例外エラー
                MessageBox.Show("" + (String)global::g.kk.aavt() + OpPath + (String)global::g.kk.aavu(), 
                    (String)global::g.kk.aave(), 
					MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				result = false;
				ProjectData.ClearProjectError();
				return result;
			}
			catch (UnauthorizedAccessException ex)
			{
				// UnauthorizedAccessException does not derive from IOException, so it needs its
				// own catch, placed before the general one.
				ProjectData.SetProjectError((Exception)ex);
                //指定されたレコード情報保存新規ファイルへ
                //のアクセスが不正な場合： アクセス権に関するエラー
                MessageBox.Show("" + (String)global::g.kk.aavt() + OpPath +
                    (String)global::g.kk.aavv(), (String)global::g.kk.aave(), 
					MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				result = false;
				ProjectData.ClearProjectError();
				return result;
			}
			catch (Exception ex)
			{
				// This catch handles everything else: database errors, an empty result, conversion
				// errors in BuildRecordLine and encoding lookup errors. It shows only the
				// exception's message.
				ProjectData.SetProjectError(ex);
                //予期しない操作の場合
				//メッセージの表示
                MessageBox.Show(ex.Message, (String)global::g.kk.aave(), 
					MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				result = false;
				ProjectData.ClearProjectError();
				return result;
			}
			// True is returned even if the settings parse step showed a warning, as long as the
			// query and the write succeed.
			result = true;
			return result;
		}


        /// <summary>
        /// レコード情報(項目の説明部分)の制作処理
        /// </summary>
        /// <returns>項目の説明部分の文書文字列</returns>
        private static string BuildRecordHeader()
		{
			// The header must test the same flags in the same order as BuildRecordLine, or column
			// names will not line up with values. The RecordSeparator separator goes before every field except
			// the first.
			StringBuilder header = new StringBuilder();

            	// Entries 0 and 8 of record_owner_items and entries 0, 5 and 6 of record_pet_items
            	// carry an option after xpw, so they are tested with StartsWith. The rest must
            	// equal zaf exactly. For example, with only owner items 0 and 2 on, the header is
            	// FormatRecordField(aauo), then RecordSeparator, then FormatRecordField(aauq).
            	if (record_owner_items[0].StartsWith((String)global::g.kk.zaf()))
			{
				header.Append(FormatRecordField((String)global::g.kk.aauo()));
			}
			// An exact-match entry that has extra text after zaf counts as off here, and in
			// BuildRecordLine as well.
			if (Operators.CompareString(record_owner_items[1], (String)global::g.kk.zaf(), false) == 0)
			{
				header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.aaup()));
			}
			if (Operators.CompareString(record_owner_items[2], (String)global::g.kk.zaf(), false) == 0)
			{
				header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.aauq()));
			}
			if (Operators.CompareString(record_owner_items[3], (String)global::g.kk.zaf(), false) == 0)
			{
				header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.aaur()));
			}
			if (Operators.CompareString(record_owner_items[4], (String)global::g.kk.zaf(), false) == 0)
			{
				header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.aaus()));
			}
			if (Operators.CompareString(record_owner_items[5], (String)global::g.kk.zaf(), false) == 0)
			{
				header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.aaut()));
			}
			if (Operators.CompareString(record_owner_items[6], (String)global::g.kk.zaf(), false) == 0)
			{
				header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.aauu()));
			}
			if (Operators.CompareString(record_owner_items[7], (String)global::g.kk.zaf(), false) == 0)
			{
				header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.aauv()));
			}
			if (record_owner_items[8].StartsWith((String)global::g.kk.zaf()))
			{
                header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.aauw()));
			}
			if (record_pet_items[0].StartsWith((String)global::g.kk.zaf()))
			{
				header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.yiw()));
			}
			if (Operators.CompareString(record_pet_items[1], (String)global::g.kk.zaf(), false) == 0)
			{
				header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.aaux()));
			}
			if (Operators.CompareString(record_pet_items[2], (String)global::g.kk.zaf(), false) == 0)
			{
                header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.yjw()));
			}
			if (Operators.CompareString(record_pet_items[3], (String)global::g.kk.zaf(), false) == 0)
			{
				header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.aauy()));
			}
			if (Operators.CompareString(record_pet_items[4], (String)global::g.kk.zaf(), false) == 0)
			{
				header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.ymj()));
			}
			if (record_pet_items[5].StartsWith((String)global::g.kk.zaf()))
			{
				header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.yml()));
			}
			if (record_pet_items[6].StartsWith((String)global::g.kk.zaf()))
			{
				header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.ymp()));
			}
			if (Operators.CompareString(record_pet_items[7], (String)global::g.kk.zaf(), false) == 0)
			{
				header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.aauz()));
			}
			// The claim-kind column does not depend on either item list, so it is always the last
			// column when it is on.
			if (record_with_claim_kind)
			{
                header.Append(((header.Length <= 0) ? "" : RecordSeparator) + FormatRecordField((String)global::g.kk.aava()));
			}
			// The returned text has no trailing separator. CreateRecordInfoFile adds the ypq
			// separator between this line and the data line.
			return header.ToString();
		}

        /// <summary>
        /// レコード情報(内容部分)の制作処理
        /// </summary>
        /// <param name="Pr_rowData">出力元データ行</param>
        /// <param name="PrHokenMode">保険申請種別</param>
        /// <returns>レコード情報の文書文字列</returns>
        private static string BuildRecordLine(DataRow Pr_rowData, int PrHokenMode)
		{
			// All row values are read before any setting is checked. A column name that is missing
			// from the row therefore throws ArgumentException even when its output column is off.
			StringBuilder record = new StringBuilder();
			// ownerCode, birthDate, sex and weightFlag are read without a DBNull check. A null in
			// any of them makes the conversion throw InvalidCastException, which
			// CreateRecordInfoFile's general catch reports.
			string ownerCode = Conversions.ToString(Pr_rowData[(String)global::g.kk.aauf()]);
			string lastName = (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(Pr_rowData[(String)global::g.kk.zqk()]))) ? 
                Conversions.ToString(Pr_rowData[(String)global::g.kk.zqk()]) : "";
			string firstName = (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(Pr_rowData[(String)global::g.kk.zql()]))) ? 
                Conversions.ToString(Pr_rowData[(String)global::g.kk.zql()]) : "";
			string lastNameKana = (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(Pr_rowData[(String)global::g.kk.aaug()]))) ? 
                Conversions.ToString(Pr_rowData[(String)global::g.kk.aaug()]) : "";
			string firstNameKana = (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(Pr_rowData[(String)global::g.kk.aauh()]))) ?
                Conversions.ToString(Pr_rowData[(String)global::g.kk.aauh()]) : "";
			// The yly joiner is added only when the second part is non-empty. For example, "A"
			// with "" gives "A", and "A" with "B" gives "A" followed by yly and then "B".
			// fullNameKana follows the same rule.
			string fullName = lastName + ((Operators.CompareString(firstName, "", false) != 0) ? 
                (String)global::g.kk.yly() + firstName : "");
			string fullNameKana = lastNameKana + ((Operators.CompareString(firstNameKana, "", false) != 0) ? 
                (String)global::g.kk.yly() + firstNameKana : "");
			string prefecture = (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(Pr_rowData[(String)global::g.kk.aaui()]))) ? 
                Conversions.ToString(Pr_rowData[(String)global::g.kk.aaui()]) : "";
            string city = (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(Pr_rowData[(String)global::g.kk.aauj()]))) ? 
                Conversions.ToString(Pr_rowData[(String)global::g.kk.aauj()]).Trim() : "";
            // Only the city value is trimmed before the two parts are joined; the prefecture value
            // is used as stored.
            string prefectureCity = prefecture + city;
            string addressRest = (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(Pr_rowData[(String)global::g.kk.aauk()]))) ? 
                Conversions.ToString(Pr_rowData[(String)global::g.kk.aauk()]) : "";
			if (record_owner_items[0].StartsWith((String)global::g.kk.zaf()))
			{
                if (record_owner_code_as_number)
				{
					// Converting to an integer and back drops leading zeros, so "00123" becomes
					// "123". A code that is not numeric throws InvalidCastException.
					ownerCode = Conversions.ToString(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(ownerCode));
				}
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(ownerCode));
			}
			if (Operators.CompareString(record_owner_items[1], (String)global::g.kk.zaf(), false) == 0)
			{
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(lastName));
			}
			if (Operators.CompareString(record_owner_items[2], (String)global::g.kk.zaf(), false) == 0)
			{
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(ConvertKana(lastNameKana)));
			}
			if (Operators.CompareString(record_owner_items[3], (String)global::g.kk.zaf(), false) == 0)
			{
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(firstName));
			}
			if (Operators.CompareString(record_owner_items[4], (String)global::g.kk.zaf(), false) == 0)
			{
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(ConvertKana(firstNameKana)));
			}
			if (Operators.CompareString(record_owner_items[5], (String)global::g.kk.zaf(), false) == 0)
			{
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(fullName));
			}
			if (Operators.CompareString(record_owner_items[6], (String)global::g.kk.zaf(), false) == 0)
			{
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(ConvertKana(fullNameKana)));
			}
			if (Operators.CompareString(record_owner_items[7], (String)global::g.kk.zaf(), false) == 0)
			{
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(prefectureCity));
			}
			if (record_owner_items[8].StartsWith((String)global::g.kk.zaf()))
			{
				// Option 1 adds three more columns to the address, each preceded by xpw, even when
				// they are empty. For example, "R" with extras "", "X" and "" becomes R, xpw, xpw,
				// X, xpw.
				if (record_address_option == 1)
				{
					string addressExtra1;
					if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(Pr_rowData[(String)global::g.kk.aaul()])))
					{
						addressExtra1 = Conversions.ToString(Pr_rowData[(String)global::g.kk.aaul()]);
					}
					else
					{
						addressExtra1 = "";
					}
					string addressExtra2;
					if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(Pr_rowData[(String)global::g.kk.aaum()])))
					{
						addressExtra2 = Conversions.ToString(Pr_rowData[(String)global::g.kk.aaum()]);
					}
					else
					{
						addressExtra2 = "";
					}
					string addressExtra3;
					if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(Pr_rowData[(string)global::g.kk.aaun()])))
					{
						addressExtra3 = Conversions.ToString(Pr_rowData[(string)global::g.kk.aaun()]);
					}
					else
					{
						addressExtra3 = "";
					}
					addressRest = addressRest + (string)global::g.kk.xpw() + addressExtra1 + (string)global::g.kk.xpw() + addressExtra2 
                        + (string)global::g.kk.xpw() + addressExtra3;
				}
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(addressRest));
			}

            string birthDate = Conversions.ToString(Pr_rowData[(string)global::g.kk.yhm()]);
            // birthDatePart is the second piece of the stored birth date, worked out before any
            // birth-date option is applied. A birth date with no yif makes the [1] index throw,
            // even when both birth-date columns are off.
            string birthDatePart = Strings.Split(birthDate, (string)global::g.kk.yif(), -1, CompareMethod.Binary)[1];

			string pedigreeNo = (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(Pr_rowData[(String)global::g.kk.yhn()]))) ? 
                Conversions.ToString(Pr_rowData[(String)global::g.kk.yhn()]) : "";
			string breed = (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(Pr_rowData[(String)global::g.kk.yks()]))) ? 
                Conversions.ToString(Pr_rowData[(String)global::g.kk.yks()]) : "";
            string coatColor = (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(Pr_rowData[(String)global::g.kk.yku()]))) ? 
                Conversions.ToString(Pr_rowData[(String)global::g.kk.yku()]) : "";
            // sex and weightFlag are converted to int up front, whether or not their columns are
            // output.
            int sex = Conversions.ToInteger(Pr_rowData[(String)global::g.kk.ykw()]);
            string weight = (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(Pr_rowData[(String)global::g.kk.yld()]))) ? 
                Conversions.ToString(Pr_rowData[(String)global::g.kk.yld()]) : "";
			int weightFlag = Conversions.ToInteger(Pr_rowData[(String)global::g.kk.yle()]);

			if (record_pet_items[0].StartsWith((String)global::g.kk.zaf()))
			{
				// The record_birth_date_as_numbers option keeps only the first two parts as integers, which drops leading
				// zeros and anything after the second part. For example, "2015", "04" and "07"
				// become "2015", then yif, then "4".
				if (record_birth_date_as_numbers)
				{
                    string[] birthDateParts = Strings.Split(birthDate, (String)global::g.kk.yif(), -1, 
                        Microsoft.VisualBasic.CompareMethod.Binary);
                    birthDate = Conversions.ToString(Conversions.ToInteger(birthDateParts[0])) + 
                        (String)global::g.kk.yif() + 
						Conversions.ToString(Conversions.ToInteger(birthDateParts[1]));
				}
                else
				{
					// The separator is removed only when record_birth_date_as_numbers is off, because the two options do
					// not combine.
					if (record_birth_date_no_separator)
					{
						birthDate = birthDate.Replace((String)global::g.kk.yif(), "");
					}
				}
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(birthDate));
			}
			if (Operators.CompareString(record_pet_items[1], (String)global::g.kk.zaf(), false) == 0)
			{
				// This column uses the second piece of the original value, so neither birth-date
				// option changes it.
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(birthDatePart));
			}
			if (Operators.CompareString(record_pet_items[2], (String)global::g.kk.zaf(), false) == 0)
			{
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(pedigreeNo));
			}
			if (Operators.CompareString(record_pet_items[3], (String)global::g.kk.zaf(), false) == 0)
			{
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(ConvertKana(breed)));
			}
			if (Operators.CompareString(record_pet_items[4], (String)global::g.kk.zaf(), false) == 0)
			{
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(coatColor));
			}
			if (record_pet_items[5].StartsWith((String)global::g.kk.zaf()))
			{
				// The integer sex value is turned into text by GetRecordSexText before it is
				// formatted.
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(GetRecordSexText(sex)));
			}
			// Weight is passed through FormatRecordWeight only when record_weight_converted is on. Otherwise the stored text is written
			// as it is.
			if (record_pet_items[6].StartsWith((String)global::g.kk.zaf()))
			{
				if (record_weight_converted)
				{
					weight = FormatRecordWeight(weight);
				}
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(weight));
			}
			if (Operators.CompareString(record_pet_items[7], (String)global::g.kk.zaf(), false) == 0)
			{
				// weightFlag is written as plain decimal integer text.
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(Conversions.ToString(weightFlag)));
			}
			// This last field matches the final header column written when record_with_claim_kind is on.
			if (record_with_claim_kind)
			{
                //保険申請種別
				record.Append(((record.Length <= 0) ? "" : RecordSeparator) + FormatRecordField(Conversions.ToString(PrHokenMode)));
			}
			// The line ends without a separator or line break, and CreateRecordInfoFile writes it
			// as it is.
			return record.ToString();
		}

        /// <summary>
        /// カタカナ変換処理(半角・カタカナ・ひらがな)
        /// </summary>
        /// <param name="PrKatakanaString">変換対象文字列</param>
        /// <returns>変換後の文字列</returns>
        private static string ConvertKana(string PrKatakanaString)
		{
			// record_kana_style selects the kana style. Values outside 0 to 2 return the input unchanged.
			string converted = "";
			switch (record_kana_style)
			{
			case 0:
				// The same locale ID is passed in all three cases. For example, katakana input
				// such as タロウ becomes たろう here.
				converted = Strings.StrConv(PrKatakanaString, VbStrConv.Hiragana, 0x411);
				break;
			case 1:
				// This case turns hiragana into full-width katakana, so たろう becomes タロウ.
				converted = Strings.StrConv(PrKatakanaString, VbStrConv.Katakana, 0x411);
				break;
			case 2:
				// Combining Narrow with Katakana gives half-width katakana, so たろう becomes ﾀﾛｳ.
				converted = Strings.StrConv(PrKatakanaString, VbStrConv.Narrow | VbStrConv.Katakana, 0x411);
				break;
			default:
				converted = PrKatakanaString;
				break;
			}
			return converted;
		}

	}

}
