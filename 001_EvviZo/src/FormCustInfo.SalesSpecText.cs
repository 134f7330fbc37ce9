/*
 * Turns one sales row into the text of a single SQL INSERT statement that copies the row into the
 * sales table, with the sign of its price and money amounts reversed. F reads each column of the
 * DataRow by a PSQL.TBL_SALES index constant. It maps DBNull to an empty string, or to null where
 * the column must become SQL NULL, then appends a fixed column list and a matching VALUES list to
 * a StringBuilder. Text values pass through EscapeSql and are quoted, while numbers and flags are
 * written bare. The date, year-month and registration-date columns come from the clock when F
 * runs, not from the row, and F only returns the statement without executing it.
 */
using System;
using System.Text;
using EvviZo;

namespace EvviZo
{
    public partial class FormCustInfo : System.Windows.Forms.Form
    {
        // --------------------------------------------------------
        // このフォームの関数を定義する
        // --------------------------------------------------------
        internal string F(System.Data.DataRow dr)
        {
            // 現在の日時を取得
            DateTime nowDate;
            // The clock is read once and reused for both year-month values and the registration
            // date, so 年月２ and 登録年月日, which share the KEY_YYYYMMDD format, always come out as the
            // same string. Every column read below without an IsDBNull guard must hold a value,
            // because the VB Conversions calls throw InvalidCastException on DBNull.
            nowDate = Microsoft.VisualBasic.DateAndTime.Now;

            // 伝票番号
            var HNC = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr[PSQL.TBL_SALES.IDX_PK_SEQ]);
            // 登録日付
            var strSDPA = Microsoft.VisualBasic.DateAndTime.Today.ToString(Prompt.PROMPT_YYYYMMDD);
            // All three 伝票年月日 forms come from today's date rather than from the row, so the copy
            // is dated on the day F runs; each uses a different Prompt format constant.
            var strSDP_YYMMDD = Microsoft.VisualBasic.DateAndTime.Today.ToString(Prompt.PROMPT_YYMMDD);
            // This hyphenated form is also spliced into the key written to 伝票番号 further down, so
            // changing PROMPT_YYYY_MM_DD changes that key too.
            var strSDP_YMD = Microsoft.VisualBasic.DateAndTime.Today.ToString(Prompt.PROMPT_YYYY_MM_DD);
            // 登録時刻
            var strSTMS = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr[PSQL.TBL_SALES.IDX_時刻_時]);
            // Minute, second and millisecond are kept as strings and later written in quotes,
            // while the hour is an integer written unquoted; the VALUES list relies on these
            // types.
            var strSTME = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_時刻_分]);
            var strSTH = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_時刻_秒]);
            var strSTD = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_時刻_ｍｍ]);
            // 売上SEQ 
            var strSSQ = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_売上_伝票SEQ]);
            // 顧客SEQ 
            var strCSQ = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr[PSQL.TBL_SALES.IDX_顧客SEQ]);
            // 枝番 
            var strENO = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_枝番]);
            // 患枝番 
            var strPENO = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_患者枝番]);
            // 患者SEQ 
            var strPSQ = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_患者SEQ]);
            // 患者名 
            string strPNM;

            // The patient name is kept as null on DBNull instead of an empty string, so the INSERT
            // writes SQL NULL for it rather than ''.
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_患者名]))
            {
                strPNM = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_患者名]);
            }
            else
            {
                // vbNullString is null in C#, which is the value the VALUES list tests for when it
                // chooses NULL.
                strPNM = Microsoft.VisualBasic.Constants.vbNullString;
            }
            // 患者名カナ 
            string strPKN;
            // Most optional text columns from here on map DBNull to an empty string and are
            // inserted as '', the exception being 売上_総合計, which follows the patient-name rule.
            if (! Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_患者名カナ]))
            {
                strPKN = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_患者名カナ]);
            }
            else
            {
                strPKN = "";
            }
            // 代表フラグ 
            var blnDHF = Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(dr[PSQL.TBL_SALES.IDX_代表]);
            // 個人名_姓 
            string strKNS;
            if (! Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_個人名_姓]))
            {
                strKNS = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_個人名_姓]);
            }
            else
            {
                strKNS = "";
            }
            // 個人名_名 
            string strKNM;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_個人名_名]))
            {
                strKNM = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_個人名_名]);
            }
            else
            {
                strKNM = "";
            }
            // 入力区分 
            string strNYK;
            if (! Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_入力区分]))
            {
                strNYK = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_入力区分]);
            }
            else
            {
                strNYK = "";
            }
            // 売上_誤差 
            string strGOS;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_売上_誤差]))
            {
                strGOS = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_売上_誤差]);
            }
            else
            {
                strGOS = "";
            }
            // 売上_売上小計 
            var dblSUB = decimal.Multiply(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_売上_金額小計]), decimal.MinusOne);
            // 売上_消費税相当額名称
            var strST1 = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_売上_消費税相当額名称]);
            // A tax label equal to 本体 is stored as the text 0. The third argument false makes this
            // a binary, case-sensitive comparison, and any other label is copied unchanged.
            if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(strST1, "本体", false) == 0)
            {
                strST1 = "0";
            }
            // 売上_消費税額 
            var dblSZ1 = decimal.Multiply(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_売上_消費税相当額]), decimal.MinusOne);
            // 売上_合計金額 
            var dblROU = decimal.Multiply(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_売上_丸め調整額]), decimal.MinusOne);
            // Each amount read here is multiplied by decimal.MinusOne, so the new row carries the
            // opposite sign. A 売上_合計金額 of 1500 is written as -1500, and a discount of -200 becomes
            // 200. The subtotal, tax and rounding amounts above are reversed the same way.
            var dblSVC = decimal.Multiply(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_売上_値引額]), decimal.MinusOne);
            var dblGOK = decimal.Multiply(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_売上_合計金額]), decimal.MinusOne);
            var dblNYU = decimal.Multiply(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_売上_現計金額]), decimal.MinusOne);
            // 売上_数量 
            var intDSU = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr[PSQL.TBL_SALES.IDX_売上_数量]);
            // The quantity read above is not negated, so only prices and amounts flip sign: 3
            // units at 500 become 3 units at -500.
            var dblTAS = decimal.Multiply(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_売上_単価]), decimal.MinusOne);
            var dblZG4 = decimal.Multiply(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_売上_税込売上金額]), decimal.MinusOne);
            var dblMBU = decimal.Multiply(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_売上_負担金額]), decimal.MinusOne);
            var dblJBU = decimal.Multiply(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_売上_患者負担]), decimal.MinusOne);
            var dblJFT = decimal.Multiply(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_売上_患者付合]), decimal.MinusOne);
            var dblMFT = decimal.Multiply(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_売上_自己負担]), decimal.MinusOne);
            var dblOZ1 = decimal.Multiply(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_売上_非課税額]), decimal.MinusOne);
            // Taxable and non-taxable amounts flip together, so their relation to the reversed
            // subtotal stays the same as in the source row.
            var dblOZ2 = decimal.Multiply(Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_売上_課税売上額]), decimal.MinusOne);
            // 科目コード 
            var strKCD = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_科目コード]);
            // 科目略称 
            string strKRN;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_科目略称]))
            {
                strKRN = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_科目略称]);
            }
            else
            {
                strKRN = "";
            }
            // レセプト集計区分1 
            string strRE1;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_レセプト集計区分１]))
            {
                strRE1 = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_レセプト集計区分１]);
            }
            else
            {
                strRE1 = "";
            }
            // レセプト集計区分2 
            string strRE2;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_レセプト集計区分２]))
            {
                strRE2 = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_レセプト集計区分２]);
            }
            else
            {
                strRE2 = "";
            }
            // 売上_行事 
            string strGYJ;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_売上_行事]))
            {
                strGYJ = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_売上_行事]);
            }
            else
            {
                strGYJ = "";
            }
            // 非常勤医師
            var intHJD1_2 = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr[PSQL.TBL_SALES.IDX_ヒジョウキン_保険_２]);
            // The three ヒジョウキン values are read as integers with no null check and are written
            // unquoted.
            var intHJD1_3 = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr[PSQL.TBL_SALES.IDX_ヒジョウキン_一般_２]);
            var intHJD2_3 = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr[PSQL.TBL_SALES.IDX_ヒジョウキン_レセ_２]);
            // 商品コード 
            string strSCD;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_商品コード]))
            {
                strSCD = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_商品コード]);
            }
            else
            {
                strSCD = "";
            }
            // 売上_売上区分 
            string strSKB;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_売上_売上区分]))
            {
                strSKB = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_売上_売上区分]);
            }
            else
            {
                strSKB = "";
            }
            // ロット番号
            string strLTB;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_ロット番号]))
            {
                strLTB = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_ロット番号]);
            }
            else
            {
                strLTB = "";
            }
            string strHKB;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_非常勤_保険区分]))
            {
                strHKB = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_非常勤_保険区分]);
            }
            else
            {
                strHKB = "";
            }
            // Unlike its neighbours, 施設基準_非常勤_ID１ has no IsDBNull guard, so a DBNull here makes
            // Conversions.ToString throw and F never returns a statement.
            var strHID1 = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_施設基準_非常勤_ID１]);
            string strJIZ;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_自費_治療区分]))
            {
                strJIZ = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_自費_治療区分]);
            }
            else
            {
                strJIZ = "";
            }
            string strSBT;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_種別_チェック]))
            {
                strSBT = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_種別_チェック]);
            }
            else
            {
                strSBT = "";
            }
            // 行_管理情報
            string SSKR1;
            // Both 管理情報 columns are copied as text with DBNull turned into ''.
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_売上_管理情報]))
            {
                SSKR1 = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_売上_管理情報]);
            }
            else
            {
                SSKR1 = "";
            }
            string SSKR2;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_売上_管理情報2]))
            {
                SSKR2 = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_売上_管理情報2]);
            }
            else
            {
                SSKR2 = "";
            }
            string TMBK;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_日計マスタ_部門コード]))
            {
                TMBK = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_日計マスタ_部門コード]);
            }
            else
            {
                TMBK = "";
            }
            // ロット数量 
            var decQTY = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_ロット数量]);
            // 仕入単価 
            var decSIT = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_仕入単価]);
            // 原価 
            var decGEN = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[PSQL.TBL_SALES.IDX_売上原価]);
            // 原価区分 
            var intGKB = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr[PSQL.TBL_SALES.IDX_原価区分]);
            // 年月1 
            var strKN1 = nowDate.ToString(Prompt.PROMPT_YYYYMM);
            // 年月2 
            var strKN2 = nowDate.ToString(PSQL.TBL_SALES_OPERATION.KEY_YYYYMMDD);
            // 病院com and 売上_行SEQ are copied unchanged as integers; they are not sign-reversed like
            // the amounts.
            var ITSU = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr[PSQL.TBL_SALES.IDX_病院com]);
            var ISEQ = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr[PSQL.TBL_SALES.IDX_売上_行SEQ]);
            string strSNAM;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_商品名略称]))
            {
                strSNAM = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_商品名略称]);
            }
            else
            {
                strSNAM = "";
            }
            // The delete flag is true only when the stored value converts to exactly 1. Any other
            // number, such as 0 or 2, gives false and is written back as 0.
            var blnDELETE = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr[PSQL.TBL_SALES.IDX_売上_行削除区分]) == 1;
            string REFERENCE_NUMBER;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_照会番号]))
            {
                REFERENCE_NUMBER = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_照会番号]);
            }
            else
            {
                REFERENCE_NUMBER = "";
            }
            string strDK1;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_売上_動物検査情報１]))
            {
                strDK1 = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_売上_動物検査情報１]);
            }
            else
            {
                strDK1 = "";
            }
            // 材料コスト is kept as text only when Versioned.IsNumeric accepts the value, a number or a
            // numeric string; anything else, including DBNull, leaves null, which becomes SQL
            // NULL. Only IsNumeric-approved text reaches the statement unquoted.
            string strJISO = (!Microsoft.VisualBasic.CompilerServices.Versioned.IsNumeric(dr[PSQL.TBL_SALES.IDX_材料コスト])) ? Microsoft.VisualBasic.Constants.vbNullString : Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_材料コスト]);
            string SEBI;
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_売上_税課税区分]))
            {
                SEBI = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_売上_税課税区分]);
            }
            else
            {
                SEBI = "";
            }
            // セット数量
            var decCnt = 1;
            // 登録年月日
            var strSDMR = nowDate.ToString(PSQL.TBL_SALES_OPERATION.KEY_YYYYMMDD);
            // 伝票番号 is not copied from the row but rebuilt from the PK sequence, today's hyphenated
            // date, 枝番 and a fixed 1, joined by underscores. For a sequence of 123 and 枝番 2, this
            // gives 123_, then the date, then _2_1. Copying the same row on two different days
            // therefore produces two different keys.
            var strKEY = string.Concat(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(HNC), "_", strSDP_YMD, "_", strENO, "_1");
            string SOUZAI_KIGO;
            // 売上_総合計 keeps DBNull as null, so it is inserted as SQL NULL rather than ''.
            if (!Microsoft.VisualBasic.Information.IsDBNull(dr[PSQL.TBL_SALES.IDX_売上_総合計]))
            {
                SOUZAI_KIGO = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_売上_総合計]);
            }
            else
            {
                SOUZAI_KIGO = Microsoft.VisualBasic.Constants.vbNullString;
            }

            // The weekday text is taken from the row without a null guard and is not recomputed
            // from today's date, even though the 伝票年月日 columns are.
            var DATE_DAYOFWEEK = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr[PSQL.TBL_SALES.IDX_売上_曜日]);

            // ---------------------------------------------------------------------------------
            // データ作成
            // ---------------------------------------------------------------------------------
            var P_SALES = new StringBuilder();
            // The column names that follow and the VALUES entries after them are paired only by
            // position, 72 of each. Adding, removing or reordering a column means editing both
            // lists at the same spot. Otherwise values land in the wrong columns or the statement
            // fails.
            P_SALES.Append("INSERT INTO " + w.ac.TBL_SALES);
            P_SALES.Append(" (伝票年月日,");
            P_SALES.Append("伝票年月日_YY,");
            P_SALES.Append("伝票年月日_YMD,");
            P_SALES.Append("登録時,");
            P_SALES.Append("登録分,");
            P_SALES.Append("登録秒,");
            P_SALES.Append("登録ミリ秒,");
            P_SALES.Append("売上_伝票SEQ,");
            P_SALES.Append("顧客SEQ,");
            P_SALES.Append("枝番,");
            P_SALES.Append("患者枝番,");
            P_SALES.Append("患者SEQ,");
            P_SALES.Append("患者名,");
            P_SALES.Append("患者名カナ,");
            P_SALES.Append("代表,");
            P_SALES.Append("個人名_姓,");
            P_SALES.Append("個人名_名,");
            P_SALES.Append("入力区分,");
            P_SALES.Append("売上_誤差,");
            P_SALES.Append("売上_金額小計,");
            P_SALES.Append("売上_消費税相当額名称,");
            P_SALES.Append("売上_消費税相当額,");
            P_SALES.Append("売上_丸め調整額,");
            P_SALES.Append("売上_値引額,");
            P_SALES.Append("売上_合計金額,");
            P_SALES.Append("売上_現計金額,");
            P_SALES.Append("売上_数量,");
            P_SALES.Append("売上_単価,");
            P_SALES.Append("売上_税込売上金額,");
            P_SALES.Append("売上_負担金額,");
            P_SALES.Append("売上_患者負担,");
            P_SALES.Append("売上_患者付合,");
            P_SALES.Append("売上_自己負担,");
            P_SALES.Append("売上_非課税額,");
            P_SALES.Append("売上_課税売上額,");
            P_SALES.Append("科目コード,");
            P_SALES.Append("科目略称,");
            P_SALES.Append("レセプト集計区分１,");
            P_SALES.Append("レセプト集計区分２,");
            P_SALES.Append("売上_行事,");
            P_SALES.Append("ヒジョウキン_保険_２,");
            P_SALES.Append("ヒジョウキン_一般_２,");
            P_SALES.Append("ヒジョウキン_レセ_２,");
            P_SALES.Append("商品コード,");
            P_SALES.Append("売上_売上区分,");
            P_SALES.Append("ロット番号,");
            P_SALES.Append("非常勤_保険区分,");
            P_SALES.Append("施設基準_非常勤_ID１,");
            P_SALES.Append("自費_治療区分,");
            P_SALES.Append("種別_チェック,");
            P_SALES.Append("売上_管理情報,");
            P_SALES.Append("売上_管理情報2,");
            P_SALES.Append("日計マスタ_部門コード,");
            P_SALES.Append("ロット数量,");
            P_SALES.Append("仕入単価,");
            P_SALES.Append("売上原価,");
            P_SALES.Append("原価区分,");
            P_SALES.Append("年月１,");
            P_SALES.Append("年月２,");
            P_SALES.Append("セット数量,");
            P_SALES.Append("登録年月日,");
            P_SALES.Append("伝票番号,");
            P_SALES.Append("病院com,");
            P_SALES.Append("売上_行SEQ,");
            P_SALES.Append("商品名略称,");
            P_SALES.Append("売上_行削除区分,");
            P_SALES.Append("照会番号,");
            P_SALES.Append("売上_動物検査情報１,");
            P_SALES.Append("材料コスト,");
            P_SALES.Append("売上_税課税区分,");
            P_SALES.Append("売上_総合計,");
            P_SALES.Append("売上_曜日");
            P_SALES.Append(") VALUES (");
            // Text values are wrapped in single quotes after EscapeSql doubles any quote inside
            // them; numeric and flag values are appended bare through Conversions.ToString.
            P_SALES.Append("'" + EscapeSql(strSDPA) + "'");
            P_SALES.Append(",'" + EscapeSql(strSDP_YYMMDD) + "'");
            P_SALES.Append(",'" + EscapeSql(strSDP_YMD) + "'");
            // The hour is the one time part written as a bare integer.
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(strSTMS));
            P_SALES.Append(",'" + EscapeSql(strSTME) + "'");
            P_SALES.Append(",'" + EscapeSql(strSTH) + "'");
            P_SALES.Append(",'" + EscapeSql(strSTD) + "'");
            P_SALES.Append(",'" + EscapeSql(strSSQ) + "'");
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(strCSQ));
            P_SALES.Append(",'" + EscapeSql(strENO) + "'");
            P_SALES.Append(",'" + EscapeSql(strPENO) + "'");
            P_SALES.Append(",'" + EscapeSql(strPSQ) + "'");
            // A null patient name becomes the keyword NULL, while an empty one is written as ''.
            P_SALES.Append(strPNM == null ? ",NULL" : ",'" + EscapeSql(strPNM) + "'");
            P_SALES.Append(",'" + EscapeSql(strPKN) + "'");
            // The Boolean 代表 flag is stored as 1 or 0.
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(blnDHF ? 1 : 0));
            P_SALES.Append(",'" + EscapeSql(strKNS) + "'");
            P_SALES.Append(",'" + EscapeSql(strKNM) + "'");
            P_SALES.Append(",'" + EscapeSql(strNYK) + "'");
            P_SALES.Append(",'" + EscapeSql(strGOS) + "'");
            // The sign-reversed decimals start here and run through 課税売上額, in the same order as
            // their column names.
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dblSUB));
            P_SALES.Append(",'" + EscapeSql(strST1) + "'");
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dblSZ1));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dblROU));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dblSVC));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dblGOK));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dblNYU));
            // The quantity goes in with its original sign, between the reversed amounts.
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(intDSU));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dblTAS));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dblZG4));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dblMBU));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dblJBU));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dblJFT));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dblMFT));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dblOZ1));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dblOZ2));
            P_SALES.Append(",'" + EscapeSql(strKCD) + "'");
            P_SALES.Append(",'" + EscapeSql(strKRN) + "'");
            P_SALES.Append(",'" + EscapeSql(strRE1) + "'");
            P_SALES.Append(",'" + EscapeSql(strRE2) + "'");
            P_SALES.Append(",'" + EscapeSql(strGYJ) + "'");
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(intHJD1_2));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(intHJD1_3));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(intHJD2_3));
            P_SALES.Append(",'" + EscapeSql(strSCD) + "'");
            P_SALES.Append(",'" + EscapeSql(strSKB) + "'");
            P_SALES.Append(",'" + EscapeSql(strLTB) + "'");
            P_SALES.Append(",'" + EscapeSql(strHKB) + "'");
            P_SALES.Append(",'" + EscapeSql(strHID1) + "'");
            P_SALES.Append(",'" + EscapeSql(strJIZ) + "'");
            P_SALES.Append(",'" + EscapeSql(strSBT) + "'");
            P_SALES.Append(",'" + EscapeSql(SSKR1) + "'");
            P_SALES.Append(",'" + EscapeSql(SSKR2) + "'");
            P_SALES.Append(",'" + EscapeSql(TMBK) + "'");
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(decQTY));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(decSIT));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(decGEN));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(intGKB));
            P_SALES.Append(",'" + EscapeSql(strKN1) + "'");
            P_SALES.Append(",'" + EscapeSql(strKN2) + "'");
            // セット数量 is always 1 for a copied row.
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(decCnt));
            P_SALES.Append(",'" + EscapeSql(strSDMR) + "'");
            // The rebuilt key, not the row's own 伝票番号 value, fills the 伝票番号 column.
            P_SALES.Append(",'" + EscapeSql(strKEY) + "'");
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(ITSU));
            P_SALES.Append("," + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(ISEQ));
            P_SALES.Append(",'" + EscapeSql(strSNAM) + "'");
            // The delete flag is written back as 1 or 0.
            P_SALES.Append("," + (blnDELETE ? "1" : "0"));
            P_SALES.Append(",'" + EscapeSql(REFERENCE_NUMBER) + "'");
            P_SALES.Append(",'" + EscapeSql(strDK1) + "'");
            // 材料コスト is appended without quotes or EscapeSql, because only text accepted by
            // IsNumeric was kept; otherwise NULL is written.
            P_SALES.Append(strJISO == null ? ",NULL" : "," + strJISO);
            P_SALES.Append(",'" + EscapeSql(SEBI) + "'");
            // Quoted when present, NULL when the row held DBNull.
            P_SALES.Append(SOUZAI_KIGO == null ? ",NULL" : ",'" + EscapeSql(SOUZAI_KIGO) + "'");
            P_SALES.Append(",'" + EscapeSql(DATE_DAYOFWEEK) + "'");
            P_SALES.Append(")");
            // The caller receives the complete statement text and is responsible for running it.
            return P_SALES.ToString();
        }

        /// <summary>
        /// Doubles every single quote so a value can sit inside a SQL string literal, turning it's
        /// into it''s. A null input returns an empty string, so code that needs SQL NULL must test
        /// for null before calling, as the patient-name and 総合計 appends do.
        /// </summary>
        private static string EscapeSql(string value)
        {
            return value == null ? "" : value.Replace("'", "''");
        }
    }
}
