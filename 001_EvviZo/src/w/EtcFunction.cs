/*
 * Gathers static helpers for the application's forms. They cover consumption-tax calculation under
 * the configured tax type and rounding mode, and checks and conversions of typed dates into
 * SQL-ready strings. They also cover customer counts, pet-kind lists and the next customer number
 * from SQL Server, export of row arrays to an Excel sheet through C1Excel, gradient button
 * painting, and timer-driven form reveal animations. Many public members do no work themselves and
 * pass their arguments straight to the same-named member of Impl. The database helpers written
 * here each open their own SqlConnection or SqlDataAdapter and release it before returning, so no
 * connection is held between calls. The two animation tick handlers read and change static form,
 * height, step and location values, which must be set before their timer runs; GetNewCustCsno only
 * reads, and UpdateCsmCsno is the separate call that writes a number back.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Data.OleDb;
using System.Data.SqlClient;
using System.IO;
using C1.C1Excel;
using System.Data;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using g;
using EvviZo;
using w;
using System.Windows.Forms.Design;
using System.Threading;
using System.Drawing;
using System.Drawing.Imaging;
using EvviZo.My;

namespace w
{

	/// <summary>
	/// 細々とした関数の定義
	/// </summary>
	internal partial class EtcFunction
	{
		/// <summary>
		/// Win32 RegisterHotKey; SetLastError is on, so after a zero result the error code can be
		/// read with Marshal.GetLastWin32Error.
		/// </summary>
		[DllImport("user32", EntryPoint = "RegisterHotKey", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		static internal extern int RegisterHotKey(IntPtr hWnd, int id, int fsModifiers, int vk);
		[DllImport("user32.dll", EntryPoint = "SetCaretPos", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		static extern int SetCaretPos(int x, int y);
		[DllImport("user32.dll", EntryPoint = "HideCaret", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		static internal extern bool HideCaret(IntPtr hWnd);

		/// <summary>
		/// Splits k between f and i in proportion to their sizes, takes f minus its share as the
		/// taxable base, and returns the tax on that base under ClinicSettings' tax type and
		/// rounding mode. Worked example: f=8000, i=2000, k=1000 gives total 10000, share 800 and
		/// base 7200. Any tax type other than InTax or OutTax, or a rounding mode no case matches,
		/// yields 0. Convert.ToInt32 throws OverflowException if the rounded tax falls outside the
		/// int range.
		/// </summary>
		static internal int GetTax(decimal f, decimal i, decimal k)
		{
			ClinicSettings.TaxType tax_type = ClinicSettings.GetTaxType();
			int tax = 0;

			// A zero f returns 0 before any division, whatever i and k are.
			if (f == 0) {
				return 0;
			}

			decimal tots = f + i;
			// f + i is zero when i equals -f; returning here keeps f / tots from throwing
			// DivideByZeroException.
			if (tots == 0) {
				return 0;
			}

			//按分消费税
			decimal tax_warik = k * (f / tots);
			decimal tax_cost = f - tax_warik;

			switch (tax_type) {
				//内税
				case ClinicSettings.TaxType.InTax:
					// For tax already included in the amount, the tax portion is base × rate / (1
					// + rate); with base 7200 and rate 0.1 that is 654.545…, which becomes 655
					// when rounded half away from zero or rounded up, and 654 when truncated.
					decimal tax_in = tax_cost * ClinicSettings.GetTaxRate() / (decimal.One + ClinicSettings.GetTaxRate());
					switch (ClinicSettings.GetRoundTypeByInTax()) {
						//四捨五入
						case ClinicSettings.RoundTypeByInTax.Round:
							tax = Convert.ToInt32(Math.Round(tax_in, 0, MidpointRounding.AwayFromZero));
							break;
						//切り上げ
						case ClinicSettings.RoundTypeByInTax.RoundUp:
							tax = Convert.ToInt32(Math.Ceiling(tax_in));
							break;
						//切り捨て
						case ClinicSettings.RoundTypeByInTax.RoundDown:
							// Conversion.Fix truncates toward zero, so a negative base, as when k
							// exceeds f + i, is also moved toward zero rather than down.
							tax = Convert.ToInt32(Microsoft.VisualBasic.Conversion.Fix(tax_in));
							break;
					}
					break;

				//外税
				case ClinicSettings.TaxType.OutTax:
					// Tax added on top is simply base × rate; with base 7200 and rate 0.1 it is
					// 720, which every mode below leaves at 720.
					decimal tax_out = tax_cost * ClinicSettings.GetTaxRate();
					switch (ClinicSettings.GetRoundTypeByOutTax()) {
						//四捨五入(10円単位)
						case ClinicSettings.RoundTypeByOutTax.Round_Ten:
							// Rounds at the tens place: 727.3 becomes 72.73, then 73, then 730;
							// 725 also gives 730 because midpoints go away from zero.
							tax = Convert.ToInt32(Math.Round(tax_out / 10, 0, MidpointRounding.AwayFromZero) * 10);
							break;
						//切り捨て(10円単位)
						case ClinicSettings.RoundTypeByOutTax.RoundDown_Ten:
							// Drops the ones digit and the fraction: 727.3 gives 720.
							tax = Convert.ToInt32(Conversion.Fix(tax_out / 10) * 10);
							break;
						//四捨五入(1円単位)
						case ClinicSettings.RoundTypeByOutTax.Round_One:
							tax = Convert.ToInt32(Math.Round(tax_out, 0, MidpointRounding.AwayFromZero));
							break;
						//切り捨て(1円単位)
						case ClinicSettings.RoundTypeByOutTax.RoundDown_One:
							tax = Convert.ToInt32(Conversion.Fix(tax_out));
							break;

						//税切せ5円
						case ClinicSettings.RoundTypeByOutTax.FiveRound:
							// Keeps the tens part and truncates the remainder down to 0 or 5, i.e.
							// down to a multiple of 5: 727.3 splits into 720 and 7.3, Fix(7.3 / 5)
							// × 5 = 5, giving 725; 724.9 gives 720.
							tax = Convert.ToInt32((Conversion.Fix((tax_out - (Conversion.Fix(tax_out / 10) * 10)) / 5) * 5) + (Conversion.Fix(tax_out / 10) * 10));
							break;
					}
					break;

				//非課税
				default:
					tax = 0;
					break;
			}

			return tax;
		}

		/// <summary>
		/// カレンダーフォーム
		/// </summary>
		static FormCalendar frm_calendar {
			get { return _frm_calendar; }
			// The setter detaches frm_calendar_FormClosed from the previous form and attaches it
			// to the new one, so only the current calendar form raises that handler; Synchronized
			// on a static accessor locks on the class's Type, so two concurrent sets cannot
			// interleave their unhook and hook steps.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				FormClosedEventHandler _event_delegate = frm_calendar_FormClosed;

				if (_frm_calendar != null) {
					_frm_calendar.FormClosed -= _event_delegate;
				}

				_frm_calendar = value;

				if (_frm_calendar != null) {
					_frm_calendar.FormClosed += _event_delegate;
				}
			}
		}

		/// <summary>
		/// 日付入力カレンダーを表示する
		/// </summary>
		public static void ShowCalender(TextBox tbx, Form parent)
		{
			// Both ShowCalender overloads, ShowCalenderWithAge and the date text box Enter and
			// Leave handlers pass their arguments to Impl as received.
			Impl.ShowCalender(tbx, parent);
		}
		/// <summary>
		/// 日付入力カレンダーを表示する
		/// </summary>
		/// <param name="tbx">日付を書き込むテキストボックス</param>
		/// <param name="parent">親フォーム</param>
		/// <param name="ctrl">フォーカスを移すコントロール</param>
		public static void ShowCalender(TextBox tbx, Form parent, Control ctrl)
		{
			Impl.ShowCalender(tbx, parent, ctrl);
		}

		/// <summary>
		/// 日付入力カレンダーを表示する（エンディングノート用）
		/// </summary>
		/// <param name="tbx">日付を書き込むテキストボックス</param>
		/// <param name="parent">親フォーム</param>
		public static void ShowCalenderWithAge(TextBox tbx, Form parent)
		{
			Impl.ShowCalenderWithAge(tbx, parent);
		}

		/// <summary>
		/// 日付テキストボックスでEnterされる時に呼ばれる
		/// </summary>
		public static void DateTextBox_Enter(object sender, EventArgs e)
		{
			Impl.DateTextBox_Enter(sender, e);
		}

		/// <summary>
		/// 日付テキストボックスのFocusがLeaveの時に発生します。
		/// </summary>
		/// <param name="sender">オブジェクト変数</param>
		/// <param name="e">イベント引数</param>
		public static void DateTextBox_Leave(object sender, EventArgs e)
		{
			Impl.DateTextBox_Leave(sender, e);
		}

		/// <summary>
		/// 日付を取得する関数
		/// </summary>
		static internal string GetSqlDateStr(string input)
		{

			string return_date = "";
			int year;
			DateTime dt;

			// Pure numbers are read as a year; only 1901 through 2999 produce output (both bounds
			// are exclusive), with kk.Sql_Year_EndString appended to the input text as typed. Any
			// other number, or text that is neither numeric nor accepted by Information.IsDate,
			// returns "".
			if (Versioned.IsNumeric(input)) {
				year = Conversions.ToInteger(input);
				if (1900 < year & year < 3000) {
					return_date = input + kk.Sql_Year_EndString;
				}

			} else if (Information.IsDate(input)) {
				dt = Conversions.ToDate(input);
				return_date = dt.ToString(kk.Sql_Date_DateDBFormat);
			}


			return return_date;

		}

		/// <summary>
		/// 日付を取得する関数
		/// </summary>
		static internal string GetSqlDateStrForCal(string input)
		{
			string return_date = "";
			int year;
			DateTime dt;

			// Null or empty input returns "" here, before Split is called on it.
			if (input == null || input == "")
				return "";

			// A bare year uses the same 1901 to 2999 window as GetSqlDateStr and is not padded,
			// unlike the pair branch below.
			if (Versioned.IsNumeric(input)) {
				year = Conversions.ToInteger(input);
				if (1900 < year & year < 3000) {
					return_date = input + kk.Sql_CalE_EndString;
				}

			} else {
				// A pair such as "7/3" (exactly one '/', both parts numeric) is zero-padded to
				// "0007" and "03" and joined with the calendar end strings; the parts are only
				// checked to be numeric and their values are used as given. Input with any other
				// number of slashes falls through to Information.IsDate.
				string[] parms = input.Split('/');
				if (parms.Length == 2 && Versioned.IsNumeric(parms[0]) && Versioned.IsNumeric(parms[1])) {
					return_date = parms[0].PadLeft(4, '0') + kk.Sql_CalE_EndString + parms[1].PadLeft(2, '0') + kk.Sql_CalE_EndString01;

				} else if (Information.IsDate(input)) {
					dt = Conversions.ToDate(input);
					return_date = dt.ToString(kk.Sql_Date_DateDBFormatForCal);

				}
			}


			return return_date;

		}

		/// <summary>
		/// Checks typed date text rather than converting it: the input must split on kk.CSR into
		/// exactly three parts, the first numeric and between 1950 and 2050 inclusive, and the
		/// whole string must pass Information.IsDate. On success it returns true and leaves
		/// return_date untouched; otherwise return_date receives a message and false comes back.
		/// </summary>
		static internal bool GetB_DateStr(string input, ref string return_date)
		{
			string[] date_parts = null;

			string err_return = kk.Date_Err;
			// The longer message is assembled from five parts, two of them today's date in the two
			// SQL formats, and it is built on every call even when the input turns out valid.
			string[] strErrReturn = { kk.Date_Err_Tilte, DateAndTime.Today.ToString(kk.Sql_Date_DateDBFormat), kk.Date_Err_Middle, DateAndTime.Today.ToString(kk.Sql_Date_DateDBFormatForCal), kk.Date_Err_End };

			date_parts = Strings.Split(input, kk.CSR, -1, CompareMethod.Binary);
			if (date_parts.Length == 3 && Versioned.IsNumeric(date_parts[0])) {
				int value = Conversions.ToInteger(date_parts[0]);
				if (1950 <= value & value <= 2050) {
					if (Information.IsDate(input)) {
						return true;
					} else {
						return_date = string.Concat(strErrReturn);
						return false;
					}
				} else {
					// A well-shaped input whose first part lies outside 1950 to 2050 gets the
					// short kk.Date_Err instead of the message with examples.
					return_date = err_return;
					return false;
				}

			} else {
				return_date = string.Concat(strErrReturn);
				return false;
			}

		}

		/// <summary>
		/// Applies the same checks as GetB_DateStr to input that splits into exactly two parts, and
		/// its message shows today's date in the kk.Date_Err_Fm formats.
		/// </summary>
		static internal bool GetB_DateStrForCal(string input, ref string return_date)
		{
			string[] date_parts = null;

            string err_return = kk.Date_Err;
            string[] strErrReturn = { kk.Date_Err_Tilte, DateAndTime.Today.ToString(kk.Date_Err_Fm), kk.Date_Err_Middle, DateAndTime.Today.ToString(kk.Date_Err_Fm_Cal), kk.Date_Err_End };


			date_parts = Strings.Split(input, kk.CSR, -1, CompareMethod.Binary);
			if (date_parts.Length == 2 && Versioned.IsNumeric(date_parts[0])) {
				int value = Conversions.ToInteger(date_parts[0]);
				if (1950 <= value & value <= 2050) {
					if (Information.IsDate(input)) {
						return true;
					} else {
						return_date = string.Concat(strErrReturn);
						return false;
					}
				} else {
					return_date = err_return;
					return false;
				}

			} else {
				return_date = string.Concat(strErrReturn);
				return false;
			}
		}

		static public bool CheckPassword(ac.PasswordType pw_type)
		{
			// Forwards to Impl, as do IsCustEmpty, both GetPetCount overloads and most of the
			// kind, sex, unit, image and drawing helpers further down.
			return Impl.CheckPassword(pw_type);
		}

		static internal int GetCustCount()
		{
			// The parameterless form passes false, so the count leaves out the rows that
			// kk.Cust_State_Sql_Param filters.
			return GetCustCount(false);
		}

		static internal int GetCustCount(object contain_exclusion)
		{
			// contain_exclusion goes through Conversions.ToBoolean, so true, "True" or a nonzero
			// number counts every row, while false adds the kk.Cust_State_Sql_Param filter. A
			// failing query shows a warning box and returns 0, so callers get the same 0 for an
			// empty table and for an error; a failure in Open is outside the try and reaches the
			// caller.
			int return_data = 0;
			//SQL文
			string sqlTxt;
			//コネクション
			//このメソッドを抜けると開放されます
			using (SqlConnection connection = new SqlConnection(ac.Shisetu_Connection)) {
				//コマンド作成
				SqlCommand cmd = connection.CreateCommand();
				//SQL文
				sqlTxt = kk.Count_Cust_Start + ac.TBL_CUSTDATA + kk.Count_Cust_Where;
				//削除排除がfalseなら、削除を排除
				sqlTxt += (!Conversions.ToBoolean(contain_exclusion) ? kk.Cust_State_Sql_Param : "");
				sqlTxt += kk.Sql_Exist_Row_End;
				//コマンドにSQLを登録
				cmd.CommandText = sqlTxt;
				//DB接続
				connection.Open();

				try {
					return_data = Conversions.ToInteger(cmd.ExecuteScalar());
				} catch (Exception ex) {
					MessageBox.Show(kk.Error_Title + ex.Message, kk.Question, MessageBoxButtons.OK, MessageBoxIcon.Warning);
					return_data = 0;
				}

				//DB切断
				connection.Close();
			}

			return return_data;
		}

		public static bool IsCustEmpty()
		{
			return Impl.IsCustEmpty();
		}


		static internal string GetNewCustCsno()
		{
			string return_data = "";
			// ClinicSettings.GetCustNoDigit gives both the length the stored maximum must have and
			// the width of the result.
			int csno_digit = ClinicSettings.GetCustNoDigit();

			object value;

			string max_csno;
			//コネクション
			//このメソッドを抜けると開放されます
			try {
				using (SqlConnection connection = new SqlConnection(ac.Shisetu_Connection)) {
					//DB接続
					connection.Open();
					//コマンド作成
					SqlCommand cmd = connection.CreateCommand();
					//SQL文
					cmd.CommandText = kk.Sql_Select_Max_Csno + ac.Tbl_ShisetuMaster + kk.Sql_Exist_Row_End;
					value = cmd.ExecuteScalar();
					if (!Information.IsDBNull(value))
						max_csno = Conversions.ToString(value);
					else
						max_csno = "";
					// When the stored maximum holds kk.Sql_Exist_Token, only the text before its
					// first occurrence is kept.
					if (max_csno.Contains(kk.Sql_Exist_Token))
						max_csno = Strings.Split(max_csno, kk.Sql_Exist_Token, -1, CompareMethod.Binary)[0];

					// A maximum that isn't numeric or whose length differs from csno_digit is
					// ignored, and numbering restarts at 1 below.
					if (Versioned.IsNumeric(max_csno) && max_csno.Length == csno_digit) {
						return_data = max_csno;
					}
				}
			} catch (Exception ex) {
				return_data = "";
				// The bare throw passes any query error to the caller with its stack intact, so
				// none of the numbering below runs.
				throw;
			}

			if (return_data == "") {
				// The format is kk.D_Param followed by the digit count; with 5 digits and a stored
				// maximum of "00041" the result is 42 in that format, and with no usable maximum
				// it is 1 in that format.
				return_data = 1.ToString(kk.D_Param + csno_digit);
			} else {
				return_data = (Conversions.ToInteger(return_data) + 1).ToString(kk.D_Param + csno_digit);
			}

			// The value is capped at 99999 for five digits and at 999999 for any other width, so
			// once the stored maximum reaches the cap the same number is returned again.
			if (csno_digit == 5) {
				if (Conversions.ToDouble(return_data) > 99999) {
					return_data = Conversions.ToString(99999);
				}
			} else {
				if (Conversions.ToDouble(return_data) > 999999) {
					return_data = Conversions.ToString(999999);
				}
			}

			return return_data;
		}


		static internal void UpdateCsmCsno(string new_csno)
		{
			try {
				using (SqlConnection connection = new SqlConnection(ac.Shisetu_Connection)) {
					//DB接続
					connection.Open();
					//コマンド作成
					SqlCommand cmd = connection.CreateCommand();
					//SQL文
					cmd.CommandText = kk.Sql_Update_Row_Start + ac.Tbl_ShisetuMaster + kk.Sql_Update_Row_Middle + (new_csno ?? "").Replace("'", "''") + kk.Sql_Update_Row_End;
					cmd.ExecuteNonQuery();
				}
			} catch (Exception ex) {
				throw;
			}

		}

		static public int GetPetCount()
		{
			return Impl.GetPetCount();
		}

		static public int GetPetCount(object contain_exclusion)
		{
			return Impl.GetPetCount(contain_exclusion);
		}
		static public List<string> GetPetKindList()
		{
			// Returns the kind codes from the query in kk.Kind_Sort order, plus
			// kk.Kind_Lower_Limit if it was missing, with an empty code replaced by ac.KIND_EMPTY
			// at the end of the list.
			List<string> return_kind = new List<string>();

			string sqlstr = "";
			sqlstr = kk.Sql_Select_Row_Start;
			sqlstr += kk.Sql_Select_Kind_Param + ac.TBL_PETDATA + kk.Sql_Select_Kind_Param02;
			sqlstr += kk.Sql_Select_Kind_Param03 + ac.KindCode + kk.Sql_Select_Kind_Param04 + ac.MST_PET_KIND + kk.Sql_Select_Kind_Param05;

			sqlstr += kk.Sql_Select_Kind_Param06;

			SqlDataAdapter adp = new SqlDataAdapter(sqlstr, ac.Shisetu_Connection);

			try {

				DataTable data_table = new DataTable();
				try {
					// A Fill error is discarded here and processing goes on with whatever the
					// table holds.
					adp.Fill(data_table);
				} catch (Exception ex) {
				}

				//種別マスタ有無
                DataTable dt = data_table.DefaultView.ToTable(true, kk.Kind_Code_Column, kk.Kind_Name_Column);
                //種別マスタがない種別コードがデータベースにある可能性があるので、削除
                DataTable dt_copy = dt.Clone();
                // ToTable(true, …) keeps distinct code and name pairs, so a code stored with two
                // names appears twice; Select with a null filter returns every row ordered by
                // kk.Kind_Sort, and importing them into the clone fixes that order for the loop
                // below.
                DataRow[] dr = (DataRow[])dt.Select(null, kk.Kind_Sort).Clone();
                foreach (DataRow dr1 in dr) {
                    dt_copy.ImportRow(dr1);
                }

                for (int dti = 0; dti <= dt_copy.Rows.Count - 1; dti++) {
                    // Null codes are skipped; every other code is added as its string form, empty
                    // strings included.
                    if (Information.IsDBNull(dt_copy.Rows[dti][0]))
                        continue;

                    return_kind.Add(Conversions.ToString(dt_copy.Rows[dti][0]));
                }

			} finally {
				adp.Dispose();
			}

			// Added at the end when the query didn't return it, so the list always holds at least
			// this entry.
			if (!return_kind.Contains(kk.Kind_Lower_Limit)) {
				return_kind.Add(kk.Kind_Lower_Limit);
			}

			// An empty entry is moved to the end as ac.KIND_EMPTY: the Add happens before
			// RemoveAt, and Count is re-read on each pass, so the appended entry is also visited.
			for (int i = 0; i <= return_kind.Count - 1; i++) {
                if (return_kind[i].Equals("")) {
					return_kind.Add(ac.KIND_EMPTY);
					return_kind.RemoveAt(i);
				}
			}
			return return_kind;
		}

		/// <summary>
		/// カテゴリー判定
		/// </summary>
		static public string GetTypicalCategory(string kind, DateTime birthday, DateTime chk_date)
		{
			return Impl.GetTypicalCategory(kind, birthday, chk_date);
		}

		static public string GetSexString(int sex_int)
		{
			return Impl.GetSexString(sex_int);
		}
		static public int GetSexInt(string sex_str)
		{
			return Impl.GetSexInt(sex_str);
		}
		/// <summary>
		/// 性別をバイタルＣＲのVファイルに対応した形に変換
		/// </summary>
		static public int GetVitaCR_VFile_Sex(int sex)
		{
			return Impl.GetVitaCR_VFile_Sex(sex);
		}
		/// <summary>
		/// 性別をレジウスの出力に対応した形に変換
		/// </summary>
		static public string GetRegiusSex(int sex)
		{
			return Impl.GetRegiusSex(sex);
		}
		/// <summary>
		/// 性別をFCRの出力に対応した形に変換
		/// </summary>
		static public string GetFcrSex(int sex)
		{
			return Impl.GetFcrSex(sex);
		}

		static public bool ExistKarteNo(string karte_no)
		{
			return Impl.ExistKarteNo(karte_no);
		}

		static public bool IsHiragana(char c)
		{
			return Impl.IsHiragana(c);
		}
		static public bool IsHiragana(string str)
		{
			return Impl.IsHiragana(str);
		}


		static public double MmToTwips(double mm)
		{
			return Impl.MmToTwips(mm);
		}

		static public double TwipsToMm(double twips)
		{
			return Impl.TwipsToMm(twips);
		}

		static public double TwipsToIn(double twips)
		{
			return Impl.TwipsToIn(twips);
		}

		static public Image CreateImage(string filepath)
		{
			return Impl.CreateImage(filepath);
		}
		static public Metafile CreateMetafile(string filepath)
		{
			return Impl.CreateMetafile(filepath);
		}

		static public string GetShootDate(Image image)
		{
			return Impl.GetShootDate(image);
		}
		static public string GetShootDate(string path)
		{
			return Impl.GetShootDate(path);
		}

		static public void SetShootDate(Bitmap bmp, string shoot_date)
		{
			Impl.SetShootDate(bmp, shoot_date);
		}
		static public void SetShootDate(string path_src, string path_dest, string shoot_date)
		{
			Impl.SetShootDate(path_src, path_dest, shoot_date);
		}

		static internal byte[] GetBinaryFileData(string filepath)
		{
			//戻り値
			byte[] _return = null;

			// Reads the whole file in one ReadBytes call sized by the stream length; on any error
			// the message is shown in a warning box and null is returned, so callers must check
			// for null.
			try {
				//読み込みモードでファイルを開く
				//FileStreamオブジェクトを作成する
				using (FileStream fs = new FileStream(filepath, FileMode.Open, FileAccess.Read)) {
					//BinaryReaderを作成する
					using (BinaryReader br = new BinaryReader(fs)) {
						//ファイルを読み込む
						_return = br.ReadBytes((int)fs.Length);
					}
				}
			} catch (Exception ex) {
				//例外が発生したとき
				MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				_return = null;
			}

			return _return;
		}

		/// <summary>
		/// C1ExcelにデータをExportする関数
		/// </summary>
		static internal void ExportExcel(string file_name, List<Object[]> data, Object[] header, Object[] under_header = null)
		{
			// Lays out the header, each data array and the optional under_header as consecutive
			// rows of a two-dimensional array, then copies every cell to the first sheet and saves
			// the book to file_name. The column count comes from header: a data row longer than
			// header fails with IndexOutOfRangeException, shorter rows leave null cells, and
			// under_header needs at least as many entries as header.
			try {
				//Excelデータ保存用
				C1.C1Excel.C1XLBook xlbook = new C1.C1Excel.C1XLBook();
				//シートを取得
				C1.C1Excel.XLSheet sheet = xlbook.Sheets[0];

				//スタイル
				C1.C1Excel.XLStyle style = new C1.C1Excel.XLStyle(xlbook);
				style.Format = kk.Decimal_Format;
				style.Font = new Font(kk.Export_Font, 10);

				int hedder_length = header.Length;

				int point = 0;

				// The row count is data.Count plus one for the header and one more when
				// under_header is given; with 3 data rows and an under_header that is 5 rows,
				// indexes 0 to 4.
				Object[,] export_datas = new Object[data.Count + (under_header != null ? 2 : 1) - 1 + 1, hedder_length - 1 + 1];

				//ヘッダーの書き込み
				for (int hedder_i = 0; hedder_i <= hedder_length - 1; hedder_i++) {
					export_datas[point, hedder_i] = Conversions.ToString(header[hedder_i]);
				}
				// point is the next free row index; it is 1 after the header and advances once per
				// data array, so the under_header lands on the last row.
				point += 1;

				//データの書き込み
				foreach (Object[] singles in data) {
					for (int single_i = 0; single_i <= singles.Length - 1; single_i++) {
						export_datas[point, single_i] = singles[single_i];
					}
					point += 1;
				}

				//下ヘッダーの書き込み
				if (under_header != null) {
					for (int hedder_i = 0; hedder_i <= hedder_length - 1; hedder_i++) {
						export_datas[point, hedder_i] = Conversions.ToString(under_header[hedder_i]);
					}
				}

				// Every cell of the array is written to the sheet, including nulls for unused
				// positions.
				for (int r = 0; r <= export_datas.GetLength(0) - 1; r++) {
					for (int c = 0; c <= export_datas.GetLength(1) - 1; c++) {
						sheet[r, c].Value = export_datas[r, c];
					}
				}

				xlbook.Save(file_name);

			} catch (Exception ex) {
				// Exceptions from building or saving the book propagate to the caller.
				throw ex;
			}
		}

		static public string GetSexStr(int sex_int)
		{
			return Impl.GetSexStr(sex_int);
		}

		static public string GetFilaQuantityStr(decimal fila_quantity_dec)
		{
			return Impl.GetFilaQuantityStr(fila_quantity_dec);
		}
		/// <summary>
		/// 理由区分からテキストを取得する
		/// </summary>
		static public string GetPetStateStr(int petstate_int)
		{
			return Impl.GetPetStateStr(petstate_int);
		}

		static public ac.InsuranceType GetInsType(string ins_plancode)
		{
			return Impl.GetInsType(ins_plancode);
		}
		/// <summary>
		/// 画像の透明度を変更する
		/// </summary>
		static public Bitmap GetImageOpacityChanged(Image img, float opacity_value)
		{
			return Impl.GetImageOpacityChanged(img, opacity_value);

		}

		/// <summary>
		/// ホームボタン専用(イベントハンドラ)
		/// </summary>
		/// <param name="sender">ホームボタン</param>
		/// <param name="e">イベント引数</param>
		public static void HomeBtn_MouseEnterLeave(object sender, EventArgs e)
		{
			Impl.HomeBtn_MouseEnterLeave(sender, e);
		}


		/// <summary>
		/// 戻るボタン専用(イベントハンドラ)
		/// </summary>
		/// <param name="sender">戻るボタン</param>
		/// <param name="e">イベント引数</param>
		public static void BackBtn_MouseEnterLeave(object sender, EventArgs e)
		{
			Impl.BackBtn_MouseEnterLeave(sender, e);
		}

		/// <summary>
		/// タブの種類ボタン専用(イベントハンドラ)
		/// </summary>
		/// <param name="sender">選択メニューの戻るボタン</param>
		/// <param name="e">イベント引数</param>
		public static void TabBtn_MouseEnterLeave(object sender, EventArgs e)
		{
			Impl.TabBtn_MouseEnterLeave(sender, e);
		}

		/// <summary>
		/// グラデーションの境界色付きのタブボタンを描画する関数
		/// </summary>
		/// <param name="colors_off">グラデーション色_on_クリックなしは次の通り{{左上色,右上色},{左下色,右下色},{左上色,右上色},{左下色,右下色}}</param>
		/// <param name="colors_on">グラデーション色_on_クリックありは次の通り{{左上色,右上色},{左下色,右下色},{左上色,右上色},{左下色,右下色}}</param>
		/// <param name="colors_off_select">グラデーション色_on_クリックなし選択中は次の通り{{左上色,右上色},{左下色,右下色},{左上色,右上色},{左下色,右下色}}</param>
		/// <param name="colors_on_select">グラデーション色_on_クリックあり選択中は次の通り{{左上色,右上色},{左下色,右下色},{左上色,右上色},{左下色,右下色}}</param>
		static public void DrawGradTabBtn(Button btn, Color[] colors_off, Color[] colors_on, Color[] colors_off_select,
		Color[] colors_on_select)
		{
			Impl.DrawGradTabBtn(btn, colors_off, colors_on, colors_off_select, colors_on_select);
		}

		/// <summary>
		/// グラデーションのボタンを描画する関数
		/// </summary>
		/// <param name="colors_off">グラデーション色_off_クリックなしは次の通り{{左上色,右上色},{左下色,右下色}}</param>
		/// <param name="colors_on">グラデーション色_on_クリックありは次の通り{{左上色,右上色},{左下色,右下色}}</param>
		static public void DrawGradBtn(Button btn, Color[] colors_off, Color[] colors_on)
		{
			Impl.DrawGradBtn(btn, colors_off, colors_on);
		}
		static public void DrawGradBtn(Button btn, Color[] colors)
		{
			Impl.DrawGradBtn(btn, colors);
		}

		static void DrawGrad(Button btn, Graphics g, Color[] colors)
		{
			// Paints the button as two stacked vertical gradients, colors[0] to colors[1] over the
			// top half and colors[2] to colors[3] from just above the middle downward, so colors
			// needs at least four entries. The caller supplies the Graphics, and both brushes are
			// disposed here.
			float w = btn.Width;
			float h = (float)(btn.Height / 2.0);

			Rectangle r = new Rectangle(0, 0, (int)Math.Round(w), (int)Math.Round(h));
			System.Drawing.Drawing2D.LinearGradientBrush lgbBrushUp = null;
			lgbBrushUp = new System.Drawing.Drawing2D.LinearGradientBrush(r, colors[0], colors[1], System.Drawing.Drawing2D.LinearGradientMode.Vertical);
			// The lower brush rectangle starts at y = -1 so its gradient, which tiles every h
			// pixels, begins a fresh tile exactly where the lower fill starts; with a button
			// height of 30, h is 15, the first tile covers rows -1 to 13, and row 14 starts at
			// colors[2].
			r = new Rectangle(0, -1, (int)Math.Round(w), (int)Math.Round(h));
			System.Drawing.Drawing2D.LinearGradientBrush lgbBrushDown = null;
			lgbBrushDown = new System.Drawing.Drawing2D.LinearGradientBrush(r, colors[2], colors[3], System.Drawing.Drawing2D.LinearGradientMode.Vertical);

			g.FillRectangle(lgbBrushUp, 0, 0, w, h);
			// The lower fill overlaps the top half by one row and is 2h tall, reaching past the
			// button's bottom edge, where drawing is clipped by the Graphics surface.
			g.FillRectangle(lgbBrushDown, 0, h - 1, w, h * 2);

			lgbBrushUp.Dispose();
			lgbBrushDown.Dispose();
		}



		/// <summary>
		/// ボタンに画像とグラデーションを施して描画します
		/// </summary>
		/// <param name="img">画像</param>
		/// <param name="rect">描画位置</param>
		/// <param name="colors_off">グラデーション色_off_クリックなしは次の通り{{左上色,右上色},{左下色,右下色}}</param>
		/// <param name="colors_on">グラデーション色_on_クリックありは次の通り{{左上色,右上色},{左下色,右下色}}</param>
		static public void DrawImgGradBtn(Button btn, Image img, RectangleF rect, Color[] colors_off, Color[] colors_on)
		{
			Impl.DrawImgGradBtn(btn, img, rect, colors_off, colors_on);
		}


		/// <summary>
		/// ボタンに画像とグラデーションを施して描画します
		/// </summary>
		/// <param name="btn">botann</param>
		/// <param name="img">画像</param>
		/// <param name="rect">描画位置</param>
		/// <param name="colors">グラデーション色は次の通り{{左上色,右上色},{左下色,右下色}}</param>
		static public void DrawImgGradBtn(Button btn, Image img, RectangleF rect, Color[] colors)
		{
			Impl.DrawImgGradBtn(btn, img, rect, colors);
		}

		/// <summary>
		/// ワークグループ名を取得します
		/// </summary>
		static public string GetWorkGroupName()
		{
			return Impl.GetWorkGroupName();
		}

		/// <summary>
		/// このＰＣはサーバーかどうか
		/// </summary>
		static public bool IsServerPC()
		{
			return Impl.IsServerPC();
		}

		/// <summary>
		/// サーバパソコン名を設定する
		/// </summary>
		static public void SetServerPcName()
		{
			Impl.SetServerPcName();
		}

		static string GetShortPath(string long_path)
		{
			//戻り値用
			string short_path = new string('\0', 1024);
			//長さ
			int long_path_length = 1024;
			//GetShortPathName APIを呼び出して、短い形式のファイル名を求める
			GetShortPathName(ref long_path, ref short_path, ref long_path_length);
			//nullが見つかるまでの文字列を得る
			//戻り値は、NULL を含まない文字数なので、戻り値は文字列の長さとして使える
			//.NET Framework の場合は、ヌルを含む文字数となり、ヌルが文字列に
			//含まれてしまう。ヌルを含まないように以下の一行を追加する
			string return_path = short_path.Substring(0, (short_path.IndexOf((char)0)));
			return return_path;
		}

		static string GetProgramFolderName(string path)
		{
			// Returns the last folder name: trailing backslashes are removed, then the text after
			// the last backslash is taken, so "C:\App\Bin\" gives "Bin". A path shorter than five
			// characters after trimming gives "".
			string return_str = "";

			path = path.TrimEnd('\\');
			if (path.Length >= 5) {
				return_str = path.Substring(path.LastIndexOf('\\'));
				return_str = return_str.Trim('\\');
			}

			return return_str;
		}

		static string GetParentFolderPath(string path, string parent)
		{
			// Returns the text before the last occurrence of parent, with backslashes trimmed from
			// both ends; "C:\App\Bin" with parent "Bin" gives "C:\App". A path shorter than five
			// characters after trimming gives "".
			string return_str = "";

			path = path.TrimEnd('\\');
			if (path.Length >= 5) {
				return_str = path.Substring(0, path.LastIndexOf(parent));
				return_str = return_str.Trim('\\');
			}

			return return_str;
		}
		/// <summary>
		/// フォーム表示をアニメーションさせる
		/// </summary>
		/// <param name="frm">アニメーションさせるフォーム</param>
		/// <param name="msec">表示アニメーションさせる時間(ミリ秒単位)</param>
		static public void SetAnimation(Form frm, int msec)
		{
			Impl.SetAnimation(frm, msec);
		}

		/// <summary>
		/// フォームを表示するタイマー(上から下)
		/// </summary>
		static void SetTimer1_Tick(Object ob, EventArgs ee)
		{
			// Invalidate here and Update at the end make the form repaint on this tick rather than
			// waiting for later paint messages; the sender is cast back to its Timer so the
			// handler can stop it.
			frm_animation.Invalidate();
			System.Windows.Forms.Timer timer = (System.Windows.Forms.Timer)ob;

			// Grows the height by animation_step on each tick until less than one step remains. Then it snaps
			// to animation_height exactly and stops the timer.
			if (frm_animation.Size.Height < animation_height && animation_height - frm_animation.Size.Height >= animation_step) {
				// With animation_height 300, step 40 and a starting height of 0, seven ticks reach
				// 280; the eighth sees 20 left, which is less than a step, and snaps to 300.
				frm_animation.Size = new Size(frm_animation.Size.Width, frm_animation.Size.Height + animation_step);
			} else {
				frm_animation.Size = new Size(frm_animation.Size.Width, animation_height);
				timer.Enabled = false;
				frm_animation.Invalidate();
			}

			frm_animation.Update();
		}

		/// <summary>
		/// フォームを下から上に表示アニメーションさせる
		/// </summary>
		static public void SetAnimationBottomUp(Form frm, int msec)
		{
			Impl.SetAnimationBottomUp(frm, msec);
		}

		/// <summary>
		/// フォームを表示するタイマー(下から上)
		/// </summary>
		static void SetTimer1_Tick2(Object ob, EventArgs ee)
		{
			frm_animation.Invalidate();
			System.Windows.Forms.Timer timer = (System.Windows.Forms.Timer)ob;

			// Follows the same growth rule as SetTimer1_Tick and also moves the form, so it
			// appears to rise from its bottom edge.
			if (frm_animation.Size.Height < animation_height && animation_height - frm_animation.Size.Height >= animation_step) {
				frm_animation.Size = new Size(frm_animation.Size.Width, frm_animation.Size.Height + animation_step);
				// Moving the top up by the same amount as the growth keeps the bottom edge fixed.
				// The last step puts the form back at animation_location.
				frm_animation.Location = new Point(frm_animation.Left, frm_animation.Top - animation_step);
			} else {
				frm_animation.Size = new Size(frm_animation.Size.Width, animation_height);
				// The final partial step is never subtracted from Top; setting Location to
				// animation_location directly puts the form at its end position.
				frm_animation.Location = animation_location;
				timer.Enabled = false;
				frm_animation.Invalidate();
			}

			frm_animation.Update();
		}

		/// <summary>
		/// フォルダをまるごとコピーする
		/// </summary>
		/// <param name="sourceDirName">元のフォームパス</param>
		/// <param name="destDirName">コピー先のフォームパス</param>
		static public void CopyDirectory(string sourceDirName, string destDirName)
		{
			Impl.CopyDirectory(sourceDirName, destDirName);
		}
	}
}
