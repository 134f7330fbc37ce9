/*
 * Supplies pick lists and clinic settings from cached static DataTables: pet character, build,
 * dietary, feed and food lists, blood evaluation and finding texts, insurer and plan data,
 * clinic-linkage flags, user flags and system-coordination settings. Many public methods hand the
 * call straight to ClinicSettings.Impl. The rest read static table fields shared across the
 * partial class, and several load them lazily through a Load method when the field is still null.
 * Registry values under rry serve as one-shot requests that IsDBResetProc and EnableNdbBindings
 * write into the ND master table and then clear. The pet lists, blood lists, postcard flag, the
 * two mail-info builders and IsMixMaterial have no null check, so callers must load those tables
 * first.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.Win32;

namespace w
{
    internal static partial class ClinicSettings
    {
        /// <summary>
        /// 動物種類に関連する性格のリストを取得する
        /// </summary>
        /// <param name="kind_name">動物種類名、空文字列の場合は全体に共通とみなす</param>
        /// <returns>性格リスト</returns>
        /// <remarks></remarks>
        public static List<string> GetPetCharacterList(string kind_name)
        {
            // Names are appended in the order DataTable.Select sorts them, so the list keeps the
            // name sort.
            List<string> ret_list = new List<string>();

            // 該当する動物種類に設定された性格を追加
            int kind_id = GetPetKindCode(kind_name);
            // A kind id of -1 means the name was not resolved. The caller then gets a list holding
            // one empty string rather than an empty list, so it always receives at least one
            // entry.
            if (kind_id == -1)
            {
                return new List<string>(new string[] { string.Empty });
            }
            // The id digits are appended directly after ac.COL_PET_KIND_ID and no operator is
            // added here. The constant must therefore carry the comparison for the filter
            // expression to be valid. Matches are sorted by ac.COL_NAME.
            DataRow[] rows = dtPetChara.Select(ac.COL_PET_KIND_ID + kind_id.ToString(), ac.COL_NAME);
            foreach (DataRow row in rows)
            {
                ret_list.Add( Conversions.ToString( row[ac.COL_NAME]));
            }

            return ret_list;
        }

        /// <summary>
        /// 動物種類に関連付けられた体格のリストを取得する
        /// </summary>
        /// <param name="kind_name">動物種類名、空文字列の場合は全体に共通とみなす</param>
        /// <returns>体格リスト</returns>
        /// <remarks></remarks>
        public static List<string> GetPetBuildList(string kind_name)
        {
            // Built the same way as GetPetCharacterList. Only the source table and the sort order
            // differ.
            List<string> ret_list = new List<string>();

            // 該当する動物種類に設定された体格を追加
            int kind_id = GetPetKindCode(kind_name);
            // An unknown kind returns a single empty entry, matching the character list, so both
            // lists behave alike on a miss.
            if (kind_id == -1)
            {
                return new List<string>(new string[] { string.Empty });
            }
            // The sort string orders by a column named kind, descending, and then by a column
            // named order, ascending. Renaming either column in the table breaks this call at run
            // time.
            DataRow[] rows = dtPetBuild.Select(ac.COL_PET_KIND_ID + kind_id.ToString(), "kind DESC, order");
            foreach (DataRow row in rows)
            {
                ret_list.Add( Conversions.ToString( row[ac.COL_NAME]));
            }

            return ret_list;
        }

        /// <summary>
        /// 食事タイプリストを取得する
        /// </summary>
        /// <returns>飼料リスト</returns>
        /// <remarks></remarks>
        public static List<string> GetDietaryList()
        {
            List<string> ret_list = new List<string>();
            // There is no filter and no sort, so entries follow the row order of dtPetDietary as
            // loaded. The field must already hold a table, because no load is attempted here.
            foreach (DataRow row in dtPetDietary.Rows)
            {
                ret_list.Add( Conversions.ToString( row[ac.COL_DIETARY]));
            }
            return ret_list;
        }

        /// <summary>
        /// 飼料リストを取得する
        /// </summary>
        /// <returns>飼料リスト</returns>
        /// <remarks></remarks>
        public static List<string> GetFeedlotList()
        {
            List<string> ret_list = new List<string>();
            // Stored row order is kept. Like the dietary list, this relies on dtPetFeedlot having
            // been loaded beforehand.
            foreach (DataRow row in dtPetFeedlot.Rows)
            {
                ret_list.Add( Conversions.ToString( row[ac.COL_FEEDLOT]));
            }
            return ret_list;
        }

        /// <summary>
        /// 好む食物リストを取得する
        /// </summary>
        /// <returns>食物リスト</returns>
        /// <remarks></remarks>
        public static List<string> GetLikeFoodList()
        {
            List<string> ret_list = new List<string>();
            // Stored row order is kept. Like the other list methods, this relies on dtPetLikefood
            // having been loaded beforehand.
            foreach (DataRow row in dtPetLikefood.Rows)
            {
                ret_list.Add( Conversions.ToString( row[ac.COL_FOOD]));
            }
            return ret_list;
        }

        /// <summary>
        /// 血液評価を読み込む
        /// </summary>
        /// <remarks></remarks>
        public static void LoadBloodEval()
        {
            // Loading is left to Impl. GetBloodEvalList reads dtBloodEval but never calls this
            // itself, so this must run before that list is requested.
            ClinicSettings.Impl.LoadBloodEval();
        }

        /// <summary>
        /// 血液所見を読み込む
        /// </summary>
        /// <remarks></remarks>
        public static void LoadBloodFinding()
        {
            ClinicSettings.Impl.LoadBloodFinding();
        }

        /// <summary>
        /// 血液评价お知らせ文と血液評価の説明文の組のリストを取得する
        /// </summary>
        /// <returns>血液評価の説明文リスト</returns>
        /// <remarks></remarks>
        public static List<string[]> GetBloodEvalList()
        {
            List<string[]> ret_list = new List<string[]>();
            foreach (DataRow row in dtBloodEval.Rows)
            {
                // Each entry is a two-element array: index 0 holds the ac.COL_EVAL_ANNO text and
                // index 1 the ac.COL_EVAL text. Callers must index it in that order.
                ret_list.Add(new string[] { Conversions.ToString( row[ac.COL_EVAL_ANNO]), Conversions.ToString( row[ac.COL_EVAL])});
            }
            return ret_list;
        }

        /// <summary>
        /// 血液所見文リストを取得する
        /// </summary>
        /// <returns>血液所見文リスト</returns>
        /// <remarks></remarks>
        public static List<string> GetBloodFindingList()
        {
            List<string> ret_list = new List<string>();
            foreach (DataRow row in dtBloodFinding.Rows)
            {
                // Rows come out in table order. The table is expected to have been filled through
                // LoadBloodFinding first.
                ret_list.Add( Conversions.ToString( row[ac.COL_FINDING]));
            }
            return ret_list;
        }

        /// <summary>
        /// 成年動物扱いの日齢
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static int GetAdultDay()
        {
            return ClinicSettings.Impl.GetAdultDay();
        }


        /// <summary>
        /// ジェリアトリック表示（シニア）の起点年齢設定を取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static int GetGeriatricAge()
        {
            return ClinicSettings.Impl.GetGeriatricAge();
        }

        /// <summary>
        /// 血液検査項目印刷情報の取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static int[] GetPrtSetting_BloodExam()
        {
            return ClinicSettings.Impl.GetPrtSetting_BloodExam();
        }

        /// <summary>
        /// ハガキ印刷を利用するかどうか
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static bool IsUsePostcard()
        {
            // Only the first row is consulted, so the postcard table must be loaded and hold at
            // least one row. The flag value is converted with VB boolean rules.
            return Conversions.ToBoolean(dtPostcardSetting.Rows[0][ac.COL_POST_PRINT_FLG]);
        }

        /// <summary>
        /// ハガキ印刷オフセット情報（郵便番号）の取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static Point GetOffset_PostCard_Postcode()
        {
            return ClinicSettings.Impl.GetOffset_PostCard_Postcode();
        }

        /// <summary>
        /// ハガキ印刷オフセット情報（住所・氏名）の取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static Point GetOffset_PostCard_AddrName()
        {
            return ClinicSettings.Impl.GetOffset_PostCard_AddrName();
        }

        /// <summary>
        /// ハガキ裏面オフセット情報の取得（線印刷）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static bool IsShowDivideLine()
        {
            return ClinicSettings.Impl.IsShowDivideLine();
        }

        /// <summary>
        /// ハガキ裏面オフセット情報（本文）の取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static Point GetOffset_PostCard_Contents()
        {
            return ClinicSettings.Impl.GetOffset_PostCard_Contents();
        }

        /// <summary>
        /// ハガキ裏面オフセット情報（使用する病院名情報）の取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static bool IsShowClinicName_PostCard()
        {
            return ClinicSettings.Impl.IsShowClinicName_PostCard();
        }

        /// <summary>
        /// ハガキ裏面オフセット情報（クリニックロゴ）の取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static Point GetOffset_PostCard_ClinicLogo()
        {
            return ClinicSettings.Impl.GetOffset_PostCard_ClinicLogo();
        }

        /// <summary>
        /// ハガキ裏面オフセット情報（郵政省の図）の取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static bool IsShowPostpaid()
        {
            return ClinicSettings.Impl.IsShowPostpaid();
        }

        /// <summary>
        /// 郵政省の図の取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static Image GetImgPostpaid()
        {
            return ClinicSettings.Impl.GetImgPostpaid();
        }

        /// <summary>
        /// 保険情報を読み込む
        /// </summary>
        /// <remarks></remarks>
        public static void LoadInsInfo()
        {
            // Both insurance loads are delegated. The plan-based helpers further down call these
            // on their own when their table field is still null.
            ClinicSettings.Impl.LoadInsInfo();
        }

        /// <summary>
        /// 保険契約情報を読み込む
        /// </summary>
        /// <remarks></remarks>
        public static void LoadInsPlan()
        {
            ClinicSettings.Impl.LoadInsPlan();
        }

        /// <summary>
        /// 保険情報テーブルを取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static DataTable GetInsInfoDataTable()
        {
            return ClinicSettings.Impl.GetInsInfoDataTable();
        }

        /// <summary>
        /// 保険契約情報テーブルを取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static DataTable GetInsPlanDataTable()
        {
            return ClinicSettings.Impl.GetInsPlanDataTable();
        }

        /// <summary>
        /// プラン情報から保険施設コードを取得する
        /// </summary>
        /// <param name="plan_code"></param>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetInsClinicCodeFromPlancode(string plan_code)
        {
            return ClinicSettings.Impl.GetInsClinicCodeFromPlancode(plan_code);
        }

        /// <summary>
        /// プラン情報から補償割合を取得する
        /// </summary>
        /// <param name="plan_code"></param>
        /// <returns></returns>
        /// <remarks></remarks>
        public static int GetInsCoverageRage(string plan_code)
        {
            return ClinicSettings.Impl.GetInsCoverageRage(plan_code);
        }

        /// <summary>
        /// ウェブ申請を利用するかどうか
        /// </summary>
        /// <param name="plan_code"></param>
        /// <returns></returns>
        /// <remarks></remarks>
        public static bool IsUseInsWebApproval(string plan_code)
        {
            // This overload keys on a plan code and the next one keys on an insurer type. Both go
            // to Impl, unlike IsUseInsWebApprovalByPlan, whose logic is written out below.
            return ClinicSettings.Impl.IsUseInsWebApproval(plan_code);
        }

        /// <summary>
        /// 保険会社種別からウェブ申請を利用するかどうか
        /// </summary>
        /// <param name="ins_type"></param>
        /// <returns></returns>
        /// <remarks></remarks>
        public static bool IsUseInsWebApproval(ac.InsuranceType ins_type)
        {
            return ClinicSettings.Impl.IsUseInsWebApproval(ins_type);
        }

        /// <summary>
        /// プラン情報から保険会社IDを取得する
        /// </summary>
        /// <param name="value"></param>
        /// <returns></returns>
        /// <remarks></remarks>
        private static string CalcDecimal(string value)
        {
            string ret;

            // A null or empty code short-circuits to an empty string without touching dtInsPlan.
            if (value == null || (string.Compare(value, string.Empty, false) == 0))
            {
                ret = string.Empty;
            }
            else
            {
                // The first dtInsPlan row whose ac.COL_DEC_ID equals the quoted value supplies
                // ac.COL_INS_ID. That value goes through an integer and back to text, so a stored
                // "02" comes out as "2". With no matching row, indexing [0] throws
                // IndexOutOfRangeException.
                ret = Conversions.ToString(Conversions.ToInteger((dtInsPlan.Select(ac.COL_DEC_ID + " = '" + value + "'")[0])[ac.COL_INS_ID]));
            }

            return ret;
        }

        /// <summary>
        /// プラン情報からウェブ申請を利用するかどうか
        /// </summary>
        /// <param name="plan_code"></param>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static bool IsUseInsWebApprovalByPlan(string plan_code)
        {
            // This method reads both tables directly, so each one is loaded here if it has not
            // been loaded yet.
            if (dtInsInfo == null)
            {
                LoadInsInfo();
            }
            if (dtInsPlan == null)
            {
                LoadInsPlan();
            }

            bool use = false;
            // A non-numeric result, such as an empty string for an unknown plan, skips every
            // lookup and leaves the answer false.
            string ins_id = GetInsIdFromPlanCode(plan_code);
            if (Versioned.IsNumeric(ins_id))
            {
                // The id is numeric, so it is placed in the filter without quotes.
                DataRow[] ins_rows = dtInsInfo.Select(ac.COL_INS_ID + " = " + ins_id);
                // Both levels must agree. The insurer row needs its web-application flag set
                // before the plan's cooperate flag is even read. For example, insurer flag true
                // and plan flag false gives false, and insurer flag false gives false whatever the
                // plan says.
                if (ins_rows.Length > 0 && Conversions.ToBoolean(ins_rows[0][ac.COL_WEB_APP]))
                {
                    ins_rows = null;
                    // The same array variable is reused for the plan lookup. Plan codes are
                    // compared as quoted strings.
                    ins_rows = dtInsPlan.Select(ac.COL_PLAN_CODE + " = '" + plan_code + "'");
                    if (ins_rows.Length > 0)
                    {
                        // When several plan rows share the code, only the first one decides.
                        use = Conversions.ToBoolean(ins_rows[0][ac.COL_COOPERATE]);
                    }
                }
            }
            return use;
        }

        /// <summary>
        /// プラン情報から保険会社情報の項目を取得する
        /// </summary>
        /// <param name="plan_code"></param>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static string GetInsInfoFromPlanCode(string plan_code)
        {
            // The same lazy loading as IsUseInsWebApprovalByPlan, because this method also reads
            // dtInsInfo directly.
            if (dtInsInfo == null)
            {
                LoadInsInfo();
            }
            if (dtInsPlan == null)
            {
                LoadInsPlan();
            }

            // The method stays at an empty string when the plan has no numeric insurer id, when no
            // insurer row matches, or when the cell is DBNull.
            string info = "";
            string ins_id = GetInsIdFromPlanCode(plan_code);
            if (Versioned.IsNumeric(ins_id))
            {
                DataRow[] ins_rows = dtInsInfo.Select(ac.COL_INS_ID + " = " + ins_id);
                if (ins_rows.Length > 0)
                {
                    // The column name comes from g.kk.aaie(). The DBNull test runs first, so a
                    // null cell yields an empty string rather than reaching the conversion.
                    if (!Information.IsDBNull(ins_rows[0][(string)global::g.kk.aaie()]))
                    {
                        info = Conversions.ToString(ins_rows[0][(string)global::g.kk.aaie()]);
                    }
                    else
                    {
                        info = "";
                    }
                }
            }
            return info;
        }

        /// <summary>
        /// アニコム医療施設コードを取得する
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetInsClinicCode_Anicom()
        {
            return ClinicSettings.Impl.GetInsClinicCode_Anicom();
        }

        /// <summary>
        /// アイペット医療施設コードを取得する。
        /// </summary>
        /// <returns>アイペット医療施設コード</returns>
        public static string GetInsClinicCode_IPet()
        {
            return ClinicSettings.Impl.GetInsClinicCode_IPet();
        }

        /// <summary>
        /// ペットファミリー保険申請に利用する施設コードを取得する
        /// </summary>
        /// <returns></returns>
        public static string GetInsClinicCode_PF()
        {
            return ClinicSettings.Impl.GetInsClinicCode_PF();
        }

        /// <summary>
        /// アイペット保険の病院担当者情報を取得する。
        /// </summary>
        /// <returns>病院担当者情報</returns>
        public static string GetIPetAttending()
        {
            return ClinicSettings.Impl.GetIPetAttending();
        }

        /// <summary>
        /// メール送信先アドレス（アニコム）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetEmailTo_Anicom()
        {
            return ClinicSettings.Impl.GetEmailTo_Anicom();
        }

        /// <summary>
        /// メールタイトル情報（アニコム）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetEmailSubject_Anicom()
        {
            return ClinicSettings.Impl.GetEmailSubject_Anicom();
        }

        /// <summary>
        /// メール送信本文（アニコム）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetEmailBody_Anicom()
        {
            return ClinicSettings.Impl.GetEmailBody_Anicom();
        }

        /// <summary>
        /// メール送信本文（送信情報、アニコム）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        private static string GetMailSendInfoAnicom()
        {
            string ret = "";

            // The row with insurer id 1 is looked up by number, and its send-info flag decides
            // whether the clinic block is produced. dtInsInfo must be loaded and contain that row,
            // otherwise indexing [0] throws.
            if (Conversions.ToBoolean( dtInsInfo.Select(ac.COL_INS_ID + " = " + Conversions.ToString(1))[0][ac.COL_SEND_INFO]))
            {
                // The block is a header, an ac.BRK1 separator, then the clinic name, address and
                // phone number, each ending in CRLF, and a closing ac.BRK1. The address is fetched
                // with false passed to GetClinicAddress.
                ret += "　 *　動物病院情報" + Constants.vbCrLf;
                ret += ac.BRK1;
                ret += GetClinicName() + Constants.vbCrLf;
                ret += "　▽　所在地：" + GetClinicAddress(false) + Constants.vbCrLf;
                ret += "　▽　TEL　　：" + GetClinicTel() + Constants.vbCrLf;
                ret += ac.BRK1;
            }
            else
            {
                ret = "";
            }

            return ret;
        }

        /// <summary>
        /// メール送信先CCアドレス（アニコム）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetEmailCC_Anicom()
        {
            return ClinicSettings.Impl.GetEmailCC_Anicom();
        }

        /// <summary>
        /// メール送信先BCCアドレス（アニコム）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetEmailBCC_Anicom()
        {
            return ClinicSettings.Impl.GetEmailBCC_Anicom();
        }

        /// <summary>
        /// メール送信先アドレス（アイペット）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetEmailTo_IPet()
        {
            return ClinicSettings.Impl.GetEmailTo_IPet();
        }

        /// <summary>
        /// メールタイトル情報（アイペット）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetEmailSubject_IPet()
        {
            return ClinicSettings.Impl.GetEmailSubject_IPet();
        }

        /// <summary>
        /// メール送信本文（アイペット）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetEmailBody_IPet()
        {
            return ClinicSettings.Impl.GetEmailBody_IPet();
        }

        /// <summary>
        /// メール送信先CCアドレス（アイペット）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetEmailCC_IPet()
        {
            return ClinicSettings.Impl.GetEmailCC_IPet();
        }

        /// <summary>
        /// メール送信先BCCアドレス（アイペット）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetEmailBCC_IPet()
        {
            return ClinicSettings.Impl.GetEmailBCC_IPet();
        }

        /// <summary>
        /// メール送信先アドレス（ペットファミリー）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetEmailTo_PF()
        {
            return ClinicSettings.Impl.GetEmailTo_PF();
        }

        /// <summary>
        /// メールタイトル情報（ペットファミリー）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetEmailSubject_PF()
        {
            return ClinicSettings.Impl.GetEmailSubject_PF();
        }

        /// <summary>
        /// メール送信本文（ペットファミリー）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetEmailBody_PF()
        {
            return ClinicSettings.Impl.GetEmailBody_PF();
        }

        /// <summary>
        /// メール送信本文（送信情報、ペットファミリー）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        private static string GetMailSendInfoPetFamily()
        {
            string ret = "";

            // Same construction as the block for insurer id 1, but keyed on insurer id 3. That row
            // must exist in dtInsInfo.
            if (Conversions.ToBoolean( dtInsInfo.Select(ac.COL_INS_ID + " = " + Conversions.ToString(3))[0][ac.COL_SEND_INFO]))
            {
                ret += "　 *　動物病院情報" + Constants.vbCrLf;
                ret += ac.BRK1;
                ret += GetClinicName() + Constants.vbCrLf;
                ret += "　▽　所在地：" + GetClinicAddress(false) + Constants.vbCrLf;
                ret += "　▽　TEL　　：" + GetClinicTel() + Constants.vbCrLf;
                ret += ac.BRK1;
            }
            else
            {
                ret = "";
            }

            return ret;
        }

        /// <summary>
        /// メール送信先CCアドレス（ペットファミリー）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetEmailCC_PF()
        {
            return ClinicSettings.Impl.GetEmailCC_PF();
        }

        /// <summary>
        /// メール送信先BCCアドレス（ペットファミリー）
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetEmailBCC_PF()
        {
            return ClinicSettings.Impl.GetEmailBCC_PF();
        }

        /// <summary>
        /// 1日あたりの保険支払上限を取得する
        /// </summary>
        /// <param name="plan_code"></param>
        /// <param name="outpatient_count"></param>
        /// <param name="inpatient_count"></param>
        /// <param name="op_count"></param>
        /// <remarks></remarks>
        public static int GetInsPaymentMaxByDay(string plan_code, int outpatient_count, int inpatient_count, int op_count)
        {
            return ClinicSettings.Impl.GetInsPaymentMaxByDay(plan_code, outpatient_count, inpatient_count, op_count);
        }

        /// <summary>
        /// オンライン請求URLを取得する
        /// </summary>
        /// <param name="ins_type"></param>
        /// <remarks></remarks>
        public static string GetInsOnlineClameUrlPre(ac.InsuranceType ins_type)
        {
            return ClinicSettings.Impl.GetInsOnlineClameUrlPre(ins_type);
        }

        /// <summary>
        /// プラン情報から保険会社IDを取得する
        /// </summary>
        /// <param name="plan_code"></param>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetInsIdFromPlanCode(string plan_code)
        {
            // IsUseInsWebApprovalByPlan and GetInsInfoFromPlanCode both depend on this returning a
            // numeric string for a known plan. Any other result sends them to false or an empty
            // string.
            return ClinicSettings.Impl.GetInsIdFromPlanCode(plan_code);
        }

        /// <summary>
        /// プラン情報から利用会員番号を取得する
        /// </summary>
        /// <param name="plan_code"></param>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetInsRyokinNoFromPlanCode(string plan_code)
        {
            return ClinicSettings.Impl.GetInsRyokinNoFromPlanCode(plan_code);
        }

        /// <summary>
        /// ペットショップメニュー表示があるかどうか(診療代にペットショップデータを混合する処理用)
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static bool IsShowPetShopMenu()
        {
            // Insurer information is loaded on demand, because the loop below needs the table.
            if (dtInsInfo == null)
            {
                LoadInsInfo();
            }
            // 保険契約情報がなければどっちにしてもFalse
            bool ret = false;
            // The result is true as soon as any insurer row has its web-application flag set. An
            // empty table leaves it false.
            foreach (DataRow row in dtInsInfo.Rows)
            {
                if ( Conversions.ToBoolean( row[ac.COL_WEB_APP]))
                {
                    ret = true;
                    break;
                }
            }

            return ret;
        }

        /// <summary>
        /// メニューの表示項目数を取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static int GetMenuCount()
        {
            // MENU_COUNT is read with "1" as the default. Trace: missing gives "1", which is
            // rewritten to "3", and the later check turns that into "10", so the method returns
            // 10. A stored "5" passes both checks and returns 5.
            string cnt_str = EtcFunction.GetRegValue(ac.REG_KEY, "MENU_COUNT", Conversions.ToString(1));
            try
            {
                // Any value of "1", any non-numeric value, and any value below 1 are all replaced
                // by "3" in the registry before the next step. For example, "0" and "abc" both
                // become "3".
                if ((string.Compare(cnt_str, Conversions.ToString(1), false) == 0) || !Versioned.IsNumeric(cnt_str) || (Conversions.ToInteger(cnt_str) < 1))
                {
                    EtcFunction.SetRegValue(ac.REG_KEY, "MENU_COUNT", Conversions.ToString(3));
                    cnt_str = Conversions.ToString(3);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                // A value that IsNumeric accepts but ToInteger cannot convert, such as one too
                // large for an int, lands here. It is treated as "3" and then promoted to 10
                // below.
                cnt_str = Conversions.ToString(3);
                ProjectData.ClearProjectError();
            }

            // "3", whether stored or assigned above, is itself rewritten to "10". The method
            // therefore never returns 1 or 3.
            if (string.Compare(cnt_str, Conversions.ToString(3), false) == 0)
            {
                EtcFunction.SetRegValue(ac.REG_KEY, "MENU_COUNT", Conversions.ToString(10));
                cnt_str = Conversions.ToString(10);
            }
            return Conversions.ToInteger(cnt_str);
        }

        /// <summary>
        /// 保険会社と保険プランの情報を読み込む
        /// </summary>
        /// <remarks></remarks>
        internal static void LoadCheetsSeq()
        {
            // Each call replaces dtCheetsSeq with a fresh table. The query text is assembled from
            // ac table-name constants and two pieces from g.kk. The adapter opens and closes its
            // own connection during Fill.
            dtCheetsSeq = new DataTable();

            string sql = ac.ASTERISK + ac.MST_INS + (string)global::g.kk.aahi() + ac.MST_INS_PLAN + (string)global::g.kk.aahj();
            using (SqlDataAdapter adp_chetes_seq = new SqlDataAdapter(sql, ac.ConnectionString2))
            {
                adp_chetes_seq.Fill(dtCheetsSeq);
            }
        }

        /// <summary>
        /// チートシート記載内容取得
        /// </summary>
        /// <param name="seq_no"></param>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static string GetCheetsMsg(string seq_no)
        {
            if (dtCheetsSeq == null)
            {
                // The data is loaded on first use only. Later calls reuse the cached table until
                // LoadCheetsSeq is called again.
                LoadCheetsSeq();
            }
            if (seq_no == null)
            {
                // A null code becomes empty, so the filter then matches only rows whose plan code
                // is an empty string.
                seq_no = "";
            }

            string msg = "";
            // The code is compared as a quoted string. When nothing matches, the method returns an
            // empty string.
            DataRow[] rows = dtCheetsSeq.Select(ac.COL_PLAN_CODE + " = '" + seq_no + "'");
            if (rows.Length > 0)
            {
                msg = Conversions.ToString( rows[0][ac.COL_MSG]);
            }
            return msg;
        }

        /// <summary>
        /// チートシート印刷内容取得
        /// </summary>
        /// <param name="seq_no"></param>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static string GetCheetsPrt(string seq_no)
        {
            if (dtCheetsSeq == null)
            {
                // The same lazy load and null handling as GetCheetsMsg. Only the returned column
                // differs.
                LoadCheetsSeq();
            }
            if (seq_no == null)
            {
                seq_no = "";
            }

            string prt = "";
            DataRow[] rows = dtCheetsSeq.Select(ac.COL_PLAN_CODE + " = '" + seq_no + "'");
            if (rows.Length > 0)
            {
                // The print text comes from ac.COL_PRT_MSG of the first matching row.
                prt = Conversions.ToString( rows[0][ac.COL_PRT_MSG]);
            }
            return prt;
        }

        /// <summary>
        /// 各取引先システムで動作するプログラムファイル
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetMoviePath()
        {
            return ClinicSettings.Impl.GetMoviePath();
        }

        /// <summary>
        /// 動物病院との連携 管理
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static void LoadNdFromDB()
        {
            ClinicSettings.Impl.LoadNdTable();
        }

        /// <summary>
        /// DBリセット処理
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static bool IsDBResetProc()
        {
            // The result starts as the database flag. It is forced true by a registry request and
            // falls back to false on any exception, including an ND table with no rows.
            bool proc_ndb = false;

            try
            {
                // dtNd is reloaded on every call here, so the flag always reflects the current
                // database value rather than a cached one.
                LoadNdFromDB();
                proc_ndb =  Conversions.ToBoolean( dtNd.Rows[0][ac.COL_IS_DB_RESET]);

                string str_proc = EtcFunction.GetRegValue(rry, "ND_DBRESET", "");
                // Only an exact, case-sensitive match with ac.ON counts as a reset request.
                if (string.Compare(str_proc, ac.ON, false) == 0)
                {
                    proc_ndb = true;

                    // フラグOFF
                    using (SqlConnection sqlcon = new SqlConnection(ac.ConnectionString2))
                    {
                        sqlcon.Open();

                        // ND_MSTの更新
                        SqlCommand sqldt = new SqlCommand("UPDATE " + ac.MST_ND + " SET IS_DB_RESET = 0", sqlcon);
                        sqldt.ExecuteNonQuery();
                    }
                    // The table is reloaded so dtNd no longer shows the cleared flag as set.
                    LoadNdFromDB();

                    // The registry request is cleared last. If the UPDATE throws, this line is
                    // skipped: the request stays in the registry, the method returns false, and
                    // the next call tries again.
                    EtcFunction.SetRegValue(rry, "ND_DBRESET", "");
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                proc_ndb = false;
                ProjectData.ClearProjectError();
            }

            return proc_ndb;
        }

        /// <summary>
        /// 動物病院チェーン文字
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static string GetClinicChainStr()
        {
            // リストの取得
            string str_clin_chain = EtcFunction.GetRegValue(rry, "CHAIN_STR", "");
            return str_clin_chain;
        }

        /// <summary>
        /// 動物病院データ連携　リトライ回数
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static int GetNdSinaiRetry()
        {
            // リストの取得
            int str_sinai_retry = Conversions.ToInteger( EtcFunction.GetRegValue(rry, "SINAI_RETRY", Conversions.ToString(0x1e)));
            return str_sinai_retry;
        }

        /// <summary>
        /// 動物病院データ連携　リトライ時間
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static int GetNdSinaiTimeout()
        {
            // リストの取得
            int str_sinai_timeout = Conversions.ToInteger( EtcFunction.GetRegValue(rry, "SINAI_TIMEOUT", Conversions.ToString(10)));
            return str_sinai_timeout;
        }

        /// <summary>
        /// 動物病院データ連携の数値設定を取得する
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static int GetNdOptionValue()
        {
            // Both the registry key and its default come from g.kk. A stored value that is not an
            // integer makes ToInteger throw.
            int option_value = Conversions.ToInteger( EtcFunction.GetRegValue(rry, (string)global::g.kk.aagp(), (string)global::g.kk.zag()));
            return option_value;
        }

        /// <summary>
        /// 動物病院HPで消費済み飲み薬が印刷されない場合
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static int GetNdSinaiNpt_Cnt()
        {
            // 30 is returned whenever the table cannot be loaded, has no rows, or holds a value
            // that does not convert.
            int str_npt_cnt = 30;

            try
            {
                // Unlike IsDBResetProc, the table is loaded only while dtNd is still null, so a
                // cached table is reused.
                if (dtNd == null)
                {
                    LoadNdFromDB();
                }
                str_npt_cnt =  Conversions.ToInteger( dtNd.Rows[0][ac.COL_NONEPRT_COUNT]);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                str_npt_cnt = 30;
                ProjectData.ClearProjectError();
            }

            return str_npt_cnt;
        }

        /// <summary>
        /// ndbBindingsを許可に更新
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static int EnableNdbBindings()
        {
            string val_adb;
            SqlConnection sqlcon;
            string[] sql;
            SqlCommand sqldt;

            // 10 is returned unchanged on a machine that is not the server PC, and also when the
            // first load throws.
            int ret_val = 10;

            // サーバー機のみ変換処理を実行する。
            if (EtcFunction.IsServerPC())
            {
                // Loading, updating and clearing happen only on the server PC, so only one machine
                // applies the registry request.
                try
                {
                    LoadNdFromDB();
                    // The database value is the baseline result when no registry override is
                    // pending.
                    ret_val =  Conversions.ToInteger( dtNd.Rows[0][ac.COL_APP_BINDINGS]);

                    val_adb = EtcFunction.GetRegValue(rry, "ND_BINDINGS", "");
                    // A non-empty numeric registry value overrides the database value. For
                    // example, "20" sets the column to 20, returns 20, and clears the registry
                    // entry. Later calls then return the stored 20.
                    if (!(string.Compare(val_adb, "", false) == 0) && Versioned.IsNumeric(val_adb))
                    {
                        ret_val = Conversions.ToInteger(val_adb);
                        using (sqlcon = new SqlConnection(ac.ConnectionString2))
                        {
                            sqlcon.Open();

                            // ND_MSTの更新
                            sql = new string[5];
                            sql[0] = "UPDATE ";
                            sql[1] = ac.MST_ND;
                            sql[2] = " SET " + ac.COL_APP_BINDINGS + " = ";
                            sql[3] = Conversions.ToString(ret_val);
                            // The tail of the statement is a piece from g.kk, appended after the
                            // new value.
                            sql[4] = (string)global::g.kk.yqa();
                            sqldt = new SqlCommand(string.Concat(sql), sqlcon);
                            sqldt.ExecuteNonQuery();
                        }
                        LoadNdFromDB();

                        EtcFunction.SetRegValue(rry, "ND_BINDINGS", "");
                    }
                }
                catch (Exception ex)
                {
                    // Failures are swallowed and ret_val keeps whatever it held. If the registry
                    // gave 20 but the UPDATE failed, 20 is still returned while the database keeps
                    // its old value and the registry entry stays for the next call.
                    ProjectData.SetProjectError(ex);
                    ProjectData.ClearProjectError();
                }
            }

            return ret_val;
        }

        /// <summary>
        /// javaScriptを許可する。
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static string GetJavaScriptSwitch()
        {
            // リストの取得
            string str_def_js = EtcFunction.GetRegValue(rry, "BND_JAVA", "");

            //コンフィグにセットされていなければ許可しない。
            if (!str_def_js.StartsWith("//"))
            {
                // Only values beginning with "//" are passed through. A missing or other value
                // comes back empty, so a stored "on" returns "" while "//on" is returned as is.
                str_def_js = "";
            }

            return str_def_js;
        }

        /// <summary>
        /// Aptioの連携を有効にする
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static string GetAptioSwitch()
        {

            // リストの取得
            string str_def_js = EtcFunction.GetRegValue(rry, "BND_APTIO", "");

            //コンフィグにセットされていなければ許可しない。
            if (!str_def_js.StartsWith("//"))
            {
                // The same "//" rule as GetJavaScriptSwitch, applied to the BND_APTIO value.
                str_def_js = "";
            }

            return str_def_js;
        }

        /// <summary>
        /// DBリセットのレジストリ項目を初期化
        /// </summary>
        /// <remarks></remarks>
        private static void ResetDefaultDbregRegistory()
        {
            // The first ND_MST row is copied into the rry registry values, and a few entries are
            // copied across from ac.REG_KEY with their defaults. Any exception stops the copy
            // silently, and values written before the failure stay written.
            try
            {
                using (DataTable tbl_nd = new DataTable())
                {
                    string sql = ac.ASTERISK + ac.MST_ND;
                    using (SqlDataAdapter adp_nd = new SqlDataAdapter(sql, ac.ConnectionString2))
                    {
                        adp_nd.Fill(tbl_nd);
                    }

                    // An empty table makes Rows[0] throw. The catch below absorbs it, and no
                    // registry value is written.
                    DataRow dr_nd = tbl_nd.Rows[0];

                    // 動物病院チェーン文字列
                    EtcFunction.SetRegValue(rry, "CHAIN_STR", Conversions.ToString( dr_nd["CHAIN_STR"]));

                    // This and several following lines move a value from ac.REG_KEY into rry. The
                    // ac default is used when the source value is missing.
                    EtcFunction.SetRegValue(rry, ac.IN_APP_RGT, EtcFunction.GetRegValue(ac.REG_KEY, ac.IN_APP_RGT, ac.DEF_IN_APP_RGT));
                    EtcFunction.SetRegValue(rry, ac.IN_APP_RETRY, Conversions.ToString( dr_nd[ac.COL_RETRY]));
                    EtcFunction.SetRegValue(rry, ac.IN_APP_TIMEOUT, Conversions.ToString( dr_nd[ac.COL_TIMEOUT]));
                    EtcFunction.SetRegValue(rry, ac.IN_APP_CHETES, EtcFunction.GetRegValue(ac.REG_KEY, ac.IN_APP_CHETES, ac.DEF_IN_APP_CHETES));
                    EtcFunction.SetRegValue(rry, ac.IN_APP_CHT_SEQ, EtcFunction.GetRegValue(ac.REG_KEY, ac.IN_APP_CHT_SEQ, (string)global::g.kk.aago()));

                    // Both the registry key and the source column name come from g.kk pieces.
                    EtcFunction.SetRegValue(rry, (string)global::g.kk.aagp(), Conversions.ToString( dr_nd[(string)global::g.kk.aagq()]));
                    EtcFunction.SetRegValue(rry, "NPT_CNT", Conversions.ToString( dr_nd[ac.COL_NONEPRT_COUNT]));
                    EtcFunction.SetRegValue(rry, "BND_JAVA", EtcFunction.GetRegValue(ac.REG_KEY, (string)global::g.kk.aagu(), ""));
                    EtcFunction.SetRegValue(rry, "BND_APTIO", EtcFunction.GetRegValue(ac.REG_KEY, (string)global::g.kk.aagw(), ""));
                    EtcFunction.SetRegValue(rry, "ND_BINDINGS", Conversions.ToString( dr_nd[ac.COL_APP_BINDINGS]));

                    // PLT_CHEK becomes "1" when the reset column is true, and otherwise takes a
                    // piece from g.kk. IsPoliteMode treats any value other than exactly "1" as
                    // off.
                    EtcFunction.SetRegValue(rry, "PLT_CHEK", (Conversions.ToBoolean(dr_nd[ac.COL_IS_DB_RESET]) ? "1" : (string)global::g.kk.ylh()));

                    // A second flag is stored the same way, with the key and the column name taken
                    // from g.kk.
                    EtcFunction.SetRegValue(rry, (string)global::g.kk.aaga(), (Conversions.ToBoolean(dr_nd[(string)global::g.kk.aaha()]) ? "1" : (string)global::g.kk.ylh()));
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// 接遇チェック機能が有効かどうか
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static bool IsPoliteMode()
        {
            // The registry is repopulated only on the server PC. Other machines just read whatever
            // is already stored.
            if (EtcFunction.IsServerPC())
            {
                string reg_path = ac.REG_PATH + (string)global::g.kk.xpx() + rry;
                // Registry.GetValue returns null when the key is absent and the "" default when
                // only the value is absent. Both cases trigger the repopulation.
                object reg_val = Registry.GetValue(reg_path, "PLT_CHEK", "");
                if (reg_val == null || string.Compare(Conversions.ToString(reg_val), "", false) == 0)
                {
                    // Repopulation rewrites every copied value under rry, not only PLT_CHEK.
                    ResetDefaultDbregRegistory();
                }
            }

            // リストの取得
            string str_is_nd = EtcFunction.GetRegValue(rry, "PLT_CHEK", "");

            // Only an exact "1" turns the mode on.
            return string.Compare(str_is_nd, "1", false) == 0;
        }

        /// <summary>
        /// 動物病院データ連携の設定が有効かどうか
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static bool IsNdOptionOn()
        {
            // Unlike IsPoliteMode, this does not repopulate the registry when the value is
            // missing. An absent value reads as off.
            string str_is_on = EtcFunction.GetRegValue(rry, (string)global::g.kk.aaga(), "");

            return string.Compare(str_is_on, "1", false) == 0;
        }

        /// <summary>
        /// 予約ラベル情報を読み込む
        /// </summary>
        /// <remarks></remarks>
        public static void LoadReserveLabel()
        {
            ClinicSettings.Impl.LoadReserveLabelTable();
        }

        /// <summary>
        /// 予約ラベルテーブルを取得する
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static DataTable GetRsvLblDataTable()
        {
            return ClinicSettings.Impl.GetReserveLabelTable();
        }

        /// <summary>
        /// 予約ラベルの色コードをColor型に変換
        /// </summary>
        /// <param name="id"></param>
        /// <returns></returns>
        /// <remarks></remarks>
        public static Color GetLabelColor(int id)
        {
            return ClinicSettings.Impl.GetReserveLabelColor(id);
        }

        /// <summary>
        /// ユーザーレベルテーブル
        /// </summary>
        /// <remarks></remarks>
        internal static void LoadUserFlagFromDB()
        {
            // Each call replaces dtUserFlag with a newly filled table. The cached getters below
            // load it only when the field is null.
            dtUserFlag = new DataTable();

            string sql = Conversions.ToString(ac.ASTERISK) + ac.MST_USER_FLAG;
            using (SqlDataAdapter adp_usr_flg = new SqlDataAdapter(sql, ac.ConnectionString2))
            {
                adp_usr_flg.Fill(dtUserFlag);
            }
        }

        /// <summary>
        /// 禁止機能の取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        internal static bool[] GetKinsiFlg()
        {
            // The table is loaded on first use and cached afterwards.
            if (dtUserFlag == null)
            {
                LoadUserFlagFromDB();
            }

            bool[] ret;

            // With no rows, both flags default to false. Index 0 maps to ac.COL_KINSI_PRICE_2 and
            // index 1 to ac.COL_KINSI_P_PRICE.
            if (dtUserFlag.Rows.Count > 0)
            {
                DataRow row = dtUserFlag.Rows[0];
                ret = new bool[] { Conversions.ToBoolean(row[ac.COL_KINSI_PRICE_2]), Conversions.ToBoolean(row[ac.COL_KINSI_P_PRICE]) };
            }
            else
            {
                ret = new bool[] { false, false };
            }

            return ret;
        }

        /// <summary>
        /// パソコンの管理番号取得
        /// </summary>
        /// <returns></returns>
        internal static string GetPcCode()
        {
            if (dtUserFlag == null)
            {
                LoadUserFlagFromDB();
            }

            string ret;
            // Only the first user-flag row is used. An empty table gives an empty code.
            if (dtUserFlag.Rows.Count != 0)
            {
                ret = Conversions.ToString(dtUserFlag.Rows[0]["PC_CODE"]);
            }
            else
            {
                ret = "";
            }

            return ret;
        }

        /// <summary>
        /// クリニックコード取得
        /// </summary>
        /// <returns></returns>
        internal static string GetClinicCode()
        {
            if (dtUserFlag == null)
            {
                LoadUserFlagFromDB();
            }

            string ret;
            // The same first-row rule as GetPcCode, reading CLN_CODE instead.
            if (dtUserFlag.Rows.Count != 0)
            {
                ret = Conversions.ToString(dtUserFlag.Rows[0]["CLN_CODE"]);
            }
            else
            {
                ret = "";
            }

            return ret;
        }

        /// <summary>
        /// システム連携設定を読み込む
        /// </summary>
        /// <remarks></remarks>
        public static void LoadSysCoordSetting()
        {
            ClinicSettings.Impl.LoadSysCoordinate();
        }

        /// <summary>
        /// Fc Report Nx:CSV出力する
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static bool IsUseFcr()
        {
            // This and the next two methods read record slot 1 of the system-coordination settings
            // held by Impl.
            return ClinicSettings.Impl.GetRecord1Enabled();
        }

        /// <summary>
        /// Fc Report Nx:CSV出力設定
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static int GetFcrOutput()
        {
            return ClinicSettings.Impl.GetRecord1DeviceNo();
        }

        /// <summary>
        /// Fc Report Nx:CSV出力パス取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetFcrOutputPath()
        {
            return ClinicSettings.Impl.GetRecord1Path();
        }

        /// <summary>
        /// Fc Report EK:CSV出力設定 0:なし, 1:CSV, 2:XML
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static int _GetFcrEKarteOutput()
        {
            // This reads record slot 2. The summary lists 0 as none, 1 as CSV and 2 as XML.
            return ClinicSettings.Impl.GetRecord2DeviceNo();
        }

        /// <summary>
        /// Fc Report EK:CSV出力パス取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static string GetFcrEKarteOutputPath()
        {
            return ClinicSettings.Impl.GetRecord2Path();
        }

        /// <summary>
        /// 混合設定
        /// </summary>
        /// <remarks></remarks>
        internal static bool IsMixMaterial()
        {
            // The result is the inverse of the valid flag on the condition row with id 4. For
            // example, valid true gives false. A missing row, an unloaded table or an
            // unconvertible value all make it true.
            bool ret = true;
            try
            {
                ret = !Conversions.ToBoolean((dtSysCoordinate.Select(ac.COL_COND_ID + " = 4"))[0][ac.COL_COND_VALID]);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ret = true;
                ProjectData.ClearProjectError();
            }

            return ret;
        }


        /// <summary>
        /// レジウス文書管理を利用するかどうか
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static bool IsUseRegius()
        {
            // This and GetRegiusOutput read record slot 3 through Impl.
            return ClinicSettings.Impl.GetRecord3Enabled();
        }

        /// <summary>
        /// 外部連携：レジウス文書管理ファイル出力 取得
        /// </summary>
        /// <returns></returns>
        /// <remarks></remarks>
        public static int GetRegiusOutput()
        {
            return ClinicSettings.Impl.GetRecord3DeviceNo();
        }
    }
}
