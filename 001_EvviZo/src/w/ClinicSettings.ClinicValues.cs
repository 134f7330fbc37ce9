/*
 * Implements ClinicSettings.Impl's readers over master tables fetched whole with SqlDataAdapter on
 * ConnectionString2. Each query is g.kk.ypv() followed by a table name from ac. Values come
 * through lazy row readers: ClinicValue for the clinic table, OptionValue for the general option
 * table, SpecAccntValue for the statement settings and PointValue for the print-position table.
 * Each loads its table on first use and then always reads row 0, so each of these tables is
 * treated as a single settings row. Insurance lookups go through PlanRow, and the Load methods
 * replace their shared static tables with new instances on every call.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    internal static partial class ClinicSettings
    {
        // ClinicSettings.Impl: the bodies behind ClinicSettings' members (ClinicSettings.cs and ClinicSettings.cs call them). Tables are
        // read from the master database whole (ypv() + table, as LoadVeterinarys does); values
        // are read from the clinic row, the option row or the print settings by hidden column.
        internal partial class Impl
        {
            /// <summary>
            /// Loads the clinic table only when the field is null, not when it is empty. A loaded
            /// table with no rows, or a column name the table lacks, makes Rows[0][column] throw.
            /// </summary>
            private static string ClinicValue(string column)
            {
                if (dtClinicData == null)
                {
                    LoadClinicDataFromDB();
                }
                return Conversions.ToString(dtClinicData.Rows[0][column]);
            }

            // The clinic's number (the column MasterInfo.GetClinicNumber reads).
            internal static string GetClinicNumber()
            {
                return ClinicValue((string)global::g.kk.zde());
            }

            // The clinic's option row (MST_GENERAL), read by the settings getters below.
            internal static void LoadClinicOption()
            {
                // The new empty table is assigned before Fill runs. If Fill throws, the field
                // still holds that empty table, and the next OptionValue call retries because it
                // checks Rows.Count.
                dtOptionSetting__ = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_GENERAL, ac.ConnectionString2))
                {
                    adapter.Fill(dtOptionSetting__);
                }
            }

            /// <summary>
            /// Reloads when the table is null or has no rows. If the query itself returns no rows,
            /// row 0 still does not exist after the reload and the read throws.
            /// </summary>
            private static string OptionValue(string column)
            {
                if (dtOptionSetting__ == null || dtOptionSetting__.Rows.Count == 0)
                {
                    LoadClinicOption();
                }
                return Conversions.ToString(dtOptionSetting__.Rows[0][column]);
            }

            /// <summary>
            /// Calls LoadPrtPos when the table is null or empty, then converts the X and Y columns
            /// of the first row with Conversions.ToSingle. For example, stored values 12 and -3.5
            /// give PointF(12, -3.5).
            /// </summary>
            private static PointF PointValue(string columnX, string columnY)
            {
                if (dtPrtPos__ == null || dtPrtPos__.Rows.Count == 0)
                {
                    LoadPrtPos();
                }
                return new PointF(Conversions.ToSingle(dtPrtPos__.Rows[0][columnX]), Conversions.ToSingle(dtPrtPos__.Rows[0][columnY]));
            }

            /// <summary>
            /// Copies one column from every row, in row order, into a new array. An empty table
            /// gives a zero-length array, and a null table makes the foreach throw.
            /// </summary>
            private static string[] ColumnList(DataTable table, string column)
            {
                List<string> list = new List<string>();
                foreach (DataRow row in table.Rows)
                {
                    list.Add(Conversions.ToString(row[column]));
                }
                return list.ToArray();
            }

            /// <summary>
            /// Builds a DataTable.Select filter and doubles any single quote, so plan code O'1
            /// becomes the literal 'O''1' inside the expression. A null code is treated as the
            /// empty string. Returns the first matching row, or null when nothing matches; callers
            /// turn null into their own default.
            /// </summary>
            private static DataRow PlanRow(string plan_code)
            {
                if (dtInsPlan == null)
                {
                    LoadInsPlan();
                }
                DataRow[] rows = dtInsPlan.Select(ac.COL_PLAN_CODE + " = '" + (plan_code ?? "").Replace("'", "''") + "'");
                return (rows.Length > 0) ? rows[0] : null;
            }

            /// <summary>
            /// Fills a local table and only then publishes it, so a failed Fill leaves dtClinicData
            /// as it was. LoadClinicOption works the other way round.
            /// </summary>
            internal static void LoadClinicDataFromDB()
            {
                DataTable table = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_CLINIC, ac.ConnectionString2))
                {
                    adapter.Fill(table);
                }
                dtClinicData = table;
            }

            internal static string GetDirector()
            {
                // Joins two clinic columns with no separator between them; _GetDirectorAndInitiral
                // below does the same with a different pair.
                return ClinicValue((string)global::g.kk.bzjl()) + ClinicValue((string)global::g.kk.bzjm());
            }

            internal static string _GetDirectorAndInitiral()
            {
                return ClinicValue((string)global::g.kk.bzjn()) + ClinicValue((string)global::g.kk.bzjo());
            }

            internal static string GetClinicName()
            {
                return ClinicValue((string)global::g.kk.bzjp());
            }

            internal static string GetClinicPostCode()
            {
                return GetClinicPostCodeValue();
            }

            internal static string GetClinicAddress(bool is_specsheet_addr)
            {
                // The spec-sheet column is used only when is_specsheet_addr is true and that
                // column is non-empty. Otherwise, including when it is empty, the standard address
                // column is returned.
                return (is_specsheet_addr && ClinicValue((string)global::g.kk.bzjv()) != "") ? ClinicValue((string)global::g.kk.bzjv()) : ClinicValue((string)global::g.kk.bzjx());
            }

            internal static string GetClinicTel()
            {
                return ClinicValue((string)global::g.kk.bzjy());
            }

            internal static Image GetClinicLogo()
            {
                byte[] bytes = GetClinicLogoBytes();
                // Null or empty bytes give null instead of an image. Image.FromStream needs its
                // stream to stay open for as long as the image is used, and the MemoryStream here
                // is left open.
                return (bytes == null || bytes.Length == 0) ? null : Image.FromStream(new System.IO.MemoryStream(bytes));
            }

            internal static string GetBankName()
            {
                return ClinicValue((string)global::g.kk.bzjz());
            }

            internal static string GetBankAccountNo()
            {
                return ClinicValue((string)global::g.kk.bzka());
            }

            internal static string GetBankAccountName()
            {
                return ClinicValue((string)global::g.kk.bzkb());
            }

            internal static string[] GetVeterinarys()
            {
                return GetVeterinaryList();
            }

            internal static string[] GetNickNameAndVetNames()
            {
                // Calls LoadVeterinarys on every call rather than lazily, then lists one column of
                // dtVeterinarys in row order. GetStaffs below does the same with LoadStaffs and
                // dtStaffs.
                LoadVeterinarys();
                return ColumnList(dtVeterinarys, (string)global::g.kk.bzkc());
            }

            internal static string[] GetStaffs()
            {
                LoadStaffs();
                return ColumnList(dtStaffs, (string)global::g.kk.bzkd());
            }

            internal static int GetCustNoDigit()
            {
                // Converts the option text with Conversions.ToInteger, so "6" gives 6 and
                // non-numeric text throws InvalidCastException.
                return Conversions.ToInteger(OptionValue((string)global::g.kk.bzke()));
            }

            internal static string[] GetHealthCenterNames()
            {
                // Queries the health-center table into a local table on every call. The result is
                // not cached, and only its name column is returned.
                DataTable table = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_HEALTH_CENTER, ac.ConnectionString2))
                {
                    adapter.Fill(table);
                }
                return ColumnList(table, (string)global::g.kk.bzkf());
            }

            internal static PointF GetPrtPos_Pvnt()
            {
                return PointValue((string)global::g.kk.bzkg(), (string)global::g.kk.bzkh());
            }

            internal static int[] GetPrtSetting_Vac()
            {
                // Each print-style getter in this class passes its own key to GetPrtSetting and
                // returns the int array it gets back.
                return GetPrtSetting((string)global::g.kk.bzki());
            }

            internal static int[] GetPrtStyle_Filaria()
            {
                return GetPrtSetting((string)global::g.kk.bzkj());
            }

            internal static int[] GetPrtSetting_Kyoken()
            {
                return GetPrtSetting((string)global::g.kk.bzkk());
            }

            internal static int[] GetPrtSetting_FilaKensa()
            {
                return GetPrtSetting((string)global::g.kk.bzkl());
            }

            internal static string GetPriventMonth()
            {
                // Returns the option text unchanged; GetCommentFilaKensa below does the same with
                // another column.
                return OptionValue((string)global::g.kk.bzkm());
            }

            internal static string GetCommentFilaKensa()
            {
                return OptionValue((string)global::g.kk.bzkn());
            }

            internal static int[] GetPrtSetting_NekoKensa()
            {
                return GetPrtSetting((string)global::g.kk.bzko());
            }

            internal static void LoadSpecAccntSettingFromDB()
            {
                // Assigns the empty table before Fill, like LoadClinicOption. SpecAccntValue only
                // reloads on null, though, so after a failed Fill the empty table stays and the
                // next read throws on row 0.
                dtSpecAccntSetting_ = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_SPEC_ACCNT_SETTING, ac.ConnectionString2))
                {
                    adapter.Fill(dtSpecAccntSetting_);
                }
            }

            internal static void LoadCreditCardFromDB()
            {
                // GetCreditCardList reads dtCreditCard_ without loading it, so this method must
                // run first; until then the field is null and ColumnList throws.
                dtCreditCard_ = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_CREDITCARD, ac.ConnectionString2))
                {
                    adapter.Fill(dtCreditCard_);
                }
            }

            internal static void LoadSpecCoFromDB()
            {
                // GetSpecSheetComments reads dtSpecCo_ without loading it, so this method must run
                // before that getter.
                dtSpecCo_ = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_SPEC_ACCNT_PRT_SPEC_CO, ac.ConnectionString2))
                {
                    adapter.Fill(dtSpecCo_);
                }
            }

            internal static void LoadProvisoFromDB()
            {
                // GetProvisos reads dtProviso_ without loading it, so this method must run before
                // that getter.
                dtProviso_ = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_SPEC_ACCNT_PRT_PROVISO, ac.ConnectionString2))
                {
                    adapter.Fill(dtProviso_);
                }
            }

            /// <summary>
            /// Loads only when the field is null. OptionValue, by contrast, also reloads an empty
            /// table.
            /// </summary>
            private static string SpecAccntValue(string column)
            {
                if (dtSpecAccntSetting_ == null)
                {
                    LoadSpecAccntSettingFromDB();
                }
                return Conversions.ToString(dtSpecAccntSetting_.Rows[0][column]);
            }

            internal static bool IsUseCreditCard()
            {
                // Conversions.ToBoolean on text accepts "True" or "False" in any case, and also
                // numeric text: any non-zero number such as "1" gives true, while "0" gives false.
                return Conversions.ToBoolean(SpecAccntValue((string)global::g.kk.bzkp()));
            }

            internal static string[] GetCreditCardList()
            {
                return ColumnList(dtCreditCard_, (string)global::g.kk.bzkq());
            }

            internal static bool IsUse_ByAtteingSpecDetail()
            {
                return Conversions.ToBoolean(SpecAccntValue((string)global::g.kk.bzkr()));
            }

            internal static string[] GetSpecSheetComments()
            {
                return ColumnList(dtSpecCo_, (string)global::g.kk.bzks());
            }

            internal static string[] GetProvisos()
            {
                return ColumnList(dtProviso_, (string)global::g.kk.bzkt());
            }

            /// <summary>
            /// Returns the stored number as an int; non-numeric text throws.
            /// </summary>
            internal static int GetSpecSheetFormat()
            {
                return Conversions.ToInteger(SpecAccntValue((string)global::g.kk.bzku()));
            }

            internal static string GetSpecSheetTitle()
            {
                return SpecAccntValue((string)global::g.kk.bzkv());
            }

            internal static bool IsCarryOver()
            {
                return Conversions.ToBoolean(SpecAccntValue((string)global::g.kk.bzkw()));
            }

            internal static string GetDepositTitle()
            {
                return SpecAccntValue((string)global::g.kk.bzkx());
            }

            internal static string GetUnpaidTitle()
            {
                return SpecAccntValue((string)global::g.kk.bzky());
            }

            internal static PointF GetPrintAjust_SpecAndReceiptA4()
            {
                // Builds the offset from two spec-account columns, each converted with
                // Conversions.ToSingle; "1.5" and "-2" give PointF(1.5, -2). Unlike PointValue,
                // these values come from the spec-account row, not the print-position table. The
                // B5/B6 getter below works the same way on two other columns.
                return new PointF(Conversions.ToSingle(SpecAccntValue((string)global::g.kk.bzkz())), Conversions.ToSingle(SpecAccntValue((string)global::g.kk.bzla())));
            }

            internal static PointF GetPrintAjust_SpecAndReceiptB5B6()
            {
                return new PointF(Conversions.ToSingle(SpecAccntValue((string)global::g.kk.bzlb())), Conversions.ToSingle(SpecAccntValue((string)global::g.kk.bzlc())));
            }

            internal static TaxType GetTaxType()
            {
                // The integer is cast straight to TaxType with no range check. A stored number
                // that matches no member passes through as an undefined enum value. The two
                // rounding-type getters below behave the same.
                return (TaxType)Conversions.ToInteger(OptionValue((string)global::g.kk.bzld()));
            }

            internal static RoundTypeByInTax GetRoundTypeByInTax()
            {
                return (RoundTypeByInTax)Conversions.ToInteger(OptionValue((string)global::g.kk.bzle()));
            }

            internal static RoundTypeByOutTax GetRoundTypeByOutTax()
            {
                return (RoundTypeByOutTax)Conversions.ToInteger(OptionValue((string)global::g.kk.bzlf()));
            }

            internal static int GetDispTypeTotalPrice()
            {
                return Conversions.ToInteger(OptionValue((string)global::g.kk.bzlg()));
            }

            internal static decimal GetTaxRate()
            {
                // Conversions.ToDecimal parses the stored text exactly as written, so "10" stays
                // 10 and "0.1" stays 0.1. Whether the rate is a fraction or a percentage is set by
                // the data.
                return Conversions.ToDecimal(OptionValue((string)global::g.kk.bzlh()));
            }

            internal static ac.PasswordCheckMode GetPasswordCheckMode(string fldname)
            {
                // Unlike the other option getters, the caller supplies the column name. A name
                // missing from the option row throws when the row is indexed.
                return (ac.PasswordCheckMode)Conversions.ToInteger(OptionValue(fldname));
            }

            internal static void LoadPetKind()
            {
                // Each pet master loader builds a new table, fills it and replaces the shared
                // field on every call. None of these loaders skips the load when a table already
                // exists.
                dtPetKind = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_KIND, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetKind);
                }
            }

            internal static void LoadPetBreed()
            {
                dtPetBreed = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_BREED, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetBreed);
                }
            }

            internal static void LoadPetHairColor()
            {
                dtPetHairColor = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_HAIR_COLOR, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetHairColor);
                }
            }

            internal static void LoadPetCharacter()
            {
                dtPetChara = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_CHARACTER, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetChara);
                }
            }

            internal static void LoadPetBuild()
            {
                dtPetBuild = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_BUILD, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetBuild);
                }
            }

            internal static void LoadPetDietary()
            {
                dtPetDietary = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_DIETARY, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetDietary);
                }
            }

            internal static void LoadPetFeedlot()
            {
                dtPetFeedlot = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_FEEDLOT, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetFeedlot);
                }
            }

            internal static void LoadPetLikefood()
            {
                dtPetLikefood = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_LIKEFOOD, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetLikefood);
                }
            }

            internal static void LoadBloodEval()
            {
                // The blood-exam loaders follow the same pattern as the pet masters, replacing
                // dtBloodEval and dtBloodFinding on every call.
                dtBloodEval = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_BLOOD_EXAM_EVAL, ac.ConnectionString2))
                {
                    adapter.Fill(dtBloodEval);
                }
            }

            internal static void LoadBloodFinding()
            {
                dtBloodFinding = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_BLOOD_EXAM_FINDING, ac.ConnectionString2))
                {
                    adapter.Fill(dtBloodFinding);
                }
            }

            internal static int GetAdultDay()
            {
                // Returns an option integer; the geriatric-age getter below reads another column
                // the same way.
                return Conversions.ToInteger(OptionValue((string)global::g.kk.bzli()));
            }

            internal static int GetGeriatricAge()
            {
                return Conversions.ToInteger(OptionValue((string)global::g.kk.bzlj()));
            }

            internal static int[] GetPrtSetting_BloodExam()
            {
                return GetPrtSetting((string)global::g.kk.bzlk());
            }

            internal static Point GetOffset_PostCard_Postcode()
            {
                // Point.Round rounds each coordinate to the nearest integer, with halves going to
                // even, so a stored (2.6, -1.4) becomes (3, -1). The other postcard offsets below
                // are rounded the same way.
                return Point.Round(PointValue((string)global::g.kk.bzll(), (string)global::g.kk.bzlm()));
            }

            internal static Point GetOffset_PostCard_AddrName()
            {
                return Point.Round(PointValue((string)global::g.kk.bzln(), (string)global::g.kk.bzlo()));
            }

            internal static bool IsShowDivideLine()
            {
                // Returns an option flag converted with Conversions.ToBoolean, with the same
                // accepted text as IsUseCreditCard.
                return Conversions.ToBoolean(OptionValue((string)global::g.kk.bzlp()));
            }

            internal static Point GetOffset_PostCard_Contents()
            {
                return Point.Round(PointValue((string)global::g.kk.bzlq(), (string)global::g.kk.bzlr()));
            }

            internal static bool IsShowClinicName_PostCard()
            {
                return Conversions.ToBoolean(OptionValue((string)global::g.kk.bzls()));
            }

            internal static Point GetOffset_PostCard_ClinicLogo()
            {
                return Point.Round(PointValue((string)global::g.kk.bzlt(), (string)global::g.kk.bzlu()));
            }

            internal static bool IsShowPostpaid()
            {
                return Conversions.ToBoolean(OptionValue((string)global::g.kk.bzlv()));
            }

            internal static Image GetImgPostpaid()
            {
                // Looks the image up by name in the application's resources. The as cast gives
                // null when the resource is missing or is not an Image.
                return EvviZo.My.Resources.Resources.ResourceManager.GetObject((string)global::g.kk.bzlw()) as Image;
            }

            internal static void LoadInsInfo()
            {
                // Replaces dtInsInfo with a new table. The ins_type lookups below call this only
                // when dtInsInfo is null.
                dtInsInfo = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_INS, ac.ConnectionString2))
                {
                    adapter.Fill(dtInsInfo);
                }
            }

            internal static void LoadInsPlan()
            {
                dtInsPlan = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_INS_PLAN, ac.ConnectionString2))
                {
                    adapter.Fill(dtInsPlan);
                }
            }

            internal static DataTable GetInsInfoDataTable()
            {
                // Returns the shared table itself, not a copy. A caller that edits it changes what
                // the insurance lookups in this class see; the plan-table getter below works the
                // same way.
                if (dtInsInfo == null)
                {
                    LoadInsInfo();
                }
                return dtInsInfo;
            }

            internal static DataTable GetInsPlanDataTable()
            {
                if (dtInsPlan == null)
                {
                    LoadInsPlan();
                }
                return dtInsPlan;
            }

            internal static string GetInsClinicCode_Anicom()
            {
                // Each insurer clinic code, e-mail field and attending value below is a single
                // option column returned as text.
                return OptionValue((string)global::g.kk.bzlx());
            }

            internal static string GetInsClinicCode_IPet()
            {
                return OptionValue((string)global::g.kk.bzly());
            }

            internal static string GetInsClinicCode_PF()
            {
                return OptionValue((string)global::g.kk.bzlz());
            }

            internal static string GetIPetAttending()
            {
                return OptionValue((string)global::g.kk.bzma());
            }

            internal static string GetEmailTo_Anicom()
            {
                return OptionValue((string)global::g.kk.bzmb());
            }

            internal static string GetEmailSubject_Anicom()
            {
                return OptionValue((string)global::g.kk.bzmc());
            }

            internal static string GetEmailBody_Anicom()
            {
                return OptionValue((string)global::g.kk.bzmd());
            }

            internal static string GetEmailCC_Anicom()
            {
                return OptionValue((string)global::g.kk.bzme());
            }

            internal static string GetEmailBCC_Anicom()
            {
                return OptionValue((string)global::g.kk.bzmf());
            }

            internal static string GetEmailTo_IPet()
            {
                return OptionValue((string)global::g.kk.bzmg());
            }

            internal static string GetEmailSubject_IPet()
            {
                return OptionValue((string)global::g.kk.bzmh());
            }

            internal static string GetEmailBody_IPet()
            {
                return OptionValue((string)global::g.kk.bzmi());
            }

            internal static string GetEmailCC_IPet()
            {
                return OptionValue((string)global::g.kk.bzmj());
            }

            internal static string GetEmailBCC_IPet()
            {
                return OptionValue((string)global::g.kk.bzmk());
            }

            internal static string GetEmailTo_PF()
            {
                return OptionValue((string)global::g.kk.bzml());
            }

            internal static string GetEmailSubject_PF()
            {
                return OptionValue((string)global::g.kk.bzmm());
            }

            internal static string GetEmailBody_PF()
            {
                return OptionValue((string)global::g.kk.bzmn());
            }

            internal static string GetEmailCC_PF()
            {
                return OptionValue((string)global::g.kk.bzmo());
            }

            internal static string GetEmailBCC_PF()
            {
                return OptionValue((string)global::g.kk.bzmp());
            }

            internal static string GetInsClinicCodeFromPlancode(string plan_code)
            {
                DataRow row = PlanRow(plan_code);
                // An unknown or null plan code gives the empty string instead of throwing.
                return (row == null) ? "" : Conversions.ToString(row[(string)global::g.kk.bzmq()]);
            }

            internal static int GetInsCoverageRage(string plan_code)
            {
                DataRow row = PlanRow(plan_code);
                // An unknown plan gives 0. Otherwise the plan's integer column is returned, so a
                // stored 70 gives 70.
                return (row == null) ? 0 : Conversions.ToInteger(row[(string)global::g.kk.bzmr()]);
            }

            internal static bool IsUseInsWebApproval(string plan_code)
            {
                DataRow row = PlanRow(plan_code);
                // Short-circuit evaluation means an unknown plan gives false without reading the
                // web-approval column.
                return row != null && Conversions.ToBoolean(row[ac.COL_WEB_APP]);
            }

            internal static bool IsUseInsWebApproval(ac.InsuranceType ins_type)
            {
                // Filters the insurer table on the enum's integer value, written without quotes,
                // so an InsuranceType of value 2 builds the filter "<COL_INS_ID> = 2". The first
                // match decides the result, and no match gives false.
                if (dtInsInfo == null)
                {
                    LoadInsInfo();
                }
                DataRow[] rows = dtInsInfo.Select(ac.COL_INS_ID + " = " + Conversions.ToString((int)ins_type));
                return rows.Length > 0 && Conversions.ToBoolean(rows[0][ac.COL_WEB_APP]);
            }

            internal static int GetInsPaymentMaxByDay(string plan_code, int outpatient_count, int inpatient_count, int op_count)
            {
                // An unknown plan returns 0. Otherwise the plan's per-day amount is multiplied by
                // the total count, with a minimum of 1: an amount of 10000 with counts 2, 1 and 0
                // gives 30000, and all-zero counts give 10000. Int arithmetic is unchecked by
                // default, so a product past Int32 wraps around instead of throwing.
                DataRow row = PlanRow(plan_code);
                if (row == null)
                {
                    return 0;
                }
                int count = outpatient_count + inpatient_count + op_count;
                return Conversions.ToInteger(row[(string)global::g.kk.bzms()]) * Math.Max(count, 1);
            }

            internal static string GetInsOnlineClameUrlPre(ac.InsuranceType ins_type)
            {
                if (dtInsInfo == null)
                {
                    LoadInsInfo();
                }
                // Uses the same insurer filter as the ins_type overload of IsUseInsWebApproval; no
                // match returns the empty string.
                DataRow[] rows = dtInsInfo.Select(ac.COL_INS_ID + " = " + Conversions.ToString((int)ins_type));
                return (rows.Length > 0) ? Conversions.ToString(rows[0][(string)global::g.kk.bzmt()]) : "";
            }

            internal static string GetInsIdFromPlanCode(string plan_code)
            {
                DataRow row = PlanRow(plan_code);
                // Returns the plan's insurer id as text, or the empty string for an unknown plan;
                // GetInsRyokinNoFromPlanCode below follows the same rule.
                return (row == null) ? "" : Conversions.ToString(row[ac.COL_INS_ID]);
            }

            internal static string GetInsRyokinNoFromPlanCode(string plan_code)
            {
                DataRow row = PlanRow(plan_code);
                return (row == null) ? "" : Conversions.ToString(row[(string)global::g.kk.bzmu()]);
            }

        }
    }
}
