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
        // ClinicSettings.ё: the bodies behind ClinicSettings' members (ClinicSettings.cs and ClinicSettings.cs call them). Tables are
        // read from the master database whole (ypv() + table, as LoadVeterinarys does); values
        // are read from the clinic row, the option row or the print settings by hidden column.
        internal partial class ё
        {
            private static string ClinicValue(string column)
            {
                if (dtClinicData == null)
                {
                    υ();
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
                dtOptionSetting__ = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_GENERAL, ac.ConnectionString2))
                {
                    adapter.Fill(dtOptionSetting__);
                }
            }

            private static string OptionValue(string column)
            {
                if (dtOptionSetting__ == null || dtOptionSetting__.Rows.Count == 0)
                {
                    LoadClinicOption();
                }
                return Conversions.ToString(dtOptionSetting__.Rows[0][column]);
            }

            private static PointF PointValue(string columnX, string columnY)
            {
                if (dtPrtPos__ == null || dtPrtPos__.Rows.Count == 0)
                {
                    LoadPrtPos();
                }
                return new PointF(Conversions.ToSingle(dtPrtPos__.Rows[0][columnX]), Conversions.ToSingle(dtPrtPos__.Rows[0][columnY]));
            }

            private static string[] ColumnList(DataTable table, string column)
            {
                List<string> list = new List<string>();
                foreach (DataRow row in table.Rows)
                {
                    list.Add(Conversions.ToString(row[column]));
                }
                return list.ToArray();
            }

            private static DataRow PlanRow(string plan_code)
            {
                if (rrv == null)
                {
                    bbey();
                }
                DataRow[] rows = rrv.Select(ac.COL_PLAN_CODE + " = '" + (plan_code ?? "").Replace("'", "''") + "'");
                return (rows.Length > 0) ? rows[0] : null;
            }

            internal static void υ()
            {
                DataTable table = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_CLINIC, ac.ConnectionString2))
                {
                    adapter.Fill(table);
                }
                dtClinicData = table;
            }

            internal static string bbcl()
            {
                return ClinicValue((string)global::g.kk.bzjl()) + ClinicValue((string)global::g.kk.bzjm());
            }

            internal static string bbcm()
            {
                return ClinicValue((string)global::g.kk.bzjn()) + ClinicValue((string)global::g.kk.bzjo());
            }

            internal static string bbcn()
            {
                return ClinicValue((string)global::g.kk.bzjp());
            }

            internal static string bbco()
            {
                return GetClinicPostCodeValue();
            }

            internal static string υ(bool is_specsheet_addr)
            {
                return (is_specsheet_addr && ClinicValue((string)global::g.kk.bzjv()) != "") ? ClinicValue((string)global::g.kk.bzjv()) : ClinicValue((string)global::g.kk.bzjx());
            }

            internal static string bbcp()
            {
                return ClinicValue((string)global::g.kk.bzjy());
            }

            internal static Image bbcq()
            {
                byte[] bytes = GetClinicLogoBytes();
                return (bytes == null || bytes.Length == 0) ? null : Image.FromStream(new System.IO.MemoryStream(bytes));
            }

            internal static string bbcr()
            {
                return ClinicValue((string)global::g.kk.bzjz());
            }

            internal static string bbcs()
            {
                return ClinicValue((string)global::g.kk.bzka());
            }

            internal static string bbct()
            {
                return ClinicValue((string)global::g.kk.bzkb());
            }

            internal static string[] bbcu()
            {
                return GetVeterinaryList();
            }

            internal static string[] bbcv()
            {
                LoadVeterinarys();
                return ColumnList(dtVeterinarys, (string)global::g.kk.bzkc());
            }

            internal static string[] bbcw()
            {
                LoadStaffs();
                return ColumnList(dtStaffs, (string)global::g.kk.bzkd());
            }

            internal static int bbcx()
            {
                return Conversions.ToInteger(OptionValue((string)global::g.kk.bzke()));
            }

            internal static string[] bbcy()
            {
                DataTable table = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_HEALTH_CENTER, ac.ConnectionString2))
                {
                    adapter.Fill(table);
                }
                return ColumnList(table, (string)global::g.kk.bzkf());
            }

            internal static PointF bbcz()
            {
                return PointValue((string)global::g.kk.bzkg(), (string)global::g.kk.bzkh());
            }

            internal static int[] bbda()
            {
                return GetPrtSetting((string)global::g.kk.bzki());
            }

            internal static int[] bbdb()
            {
                return GetPrtSetting((string)global::g.kk.bzkj());
            }

            internal static int[] bbdc()
            {
                return GetPrtSetting((string)global::g.kk.bzkk());
            }

            internal static int[] bbdd()
            {
                return GetPrtSetting((string)global::g.kk.bzkl());
            }

            internal static string bbde()
            {
                return OptionValue((string)global::g.kk.bzkm());
            }

            internal static string bbdf()
            {
                return OptionValue((string)global::g.kk.bzkn());
            }

            internal static int[] bbdg()
            {
                return GetPrtSetting((string)global::g.kk.bzko());
            }

            internal static void bbdh()
            {
                dtSpecAccntSetting_ = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_SPEC_ACCNT_SETTING, ac.ConnectionString2))
                {
                    adapter.Fill(dtSpecAccntSetting_);
                }
            }

            internal static void bbdi()
            {
                dtCreditCard_ = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_CREDITCARD, ac.ConnectionString2))
                {
                    adapter.Fill(dtCreditCard_);
                }
            }

            internal static void bbdj()
            {
                dtSpecCo_ = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_SPEC_ACCNT_PRT_SPEC_CO, ac.ConnectionString2))
                {
                    adapter.Fill(dtSpecCo_);
                }
            }

            internal static void bbdk()
            {
                dtProviso_ = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_SPEC_ACCNT_PRT_PROVISO, ac.ConnectionString2))
                {
                    adapter.Fill(dtProviso_);
                }
            }

            private static string SpecAccntValue(string column)
            {
                if (dtSpecAccntSetting_ == null)
                {
                    bbdh();
                }
                return Conversions.ToString(dtSpecAccntSetting_.Rows[0][column]);
            }

            internal static bool bbdl()
            {
                return Conversions.ToBoolean(SpecAccntValue((string)global::g.kk.bzkp()));
            }

            internal static string[] bbdm()
            {
                return ColumnList(dtCreditCard_, (string)global::g.kk.bzkq());
            }

            internal static bool bbdn()
            {
                return Conversions.ToBoolean(SpecAccntValue((string)global::g.kk.bzkr()));
            }

            internal static string[] bbdo()
            {
                return ColumnList(dtSpecCo_, (string)global::g.kk.bzks());
            }

            internal static string[] bbdp()
            {
                return ColumnList(dtProviso_, (string)global::g.kk.bzkt());
            }

            internal static int bbdq()
            {
                return Conversions.ToInteger(SpecAccntValue((string)global::g.kk.bzku()));
            }

            internal static string bbdr()
            {
                return SpecAccntValue((string)global::g.kk.bzkv());
            }

            internal static bool bbds()
            {
                return Conversions.ToBoolean(SpecAccntValue((string)global::g.kk.bzkw()));
            }

            internal static string bbdt()
            {
                return SpecAccntValue((string)global::g.kk.bzkx());
            }

            internal static string bbdu()
            {
                return SpecAccntValue((string)global::g.kk.bzky());
            }

            internal static PointF bbdv()
            {
                return new PointF(Conversions.ToSingle(SpecAccntValue((string)global::g.kk.bzkz())), Conversions.ToSingle(SpecAccntValue((string)global::g.kk.bzla())));
            }

            internal static PointF bbdw()
            {
                return new PointF(Conversions.ToSingle(SpecAccntValue((string)global::g.kk.bzlb())), Conversions.ToSingle(SpecAccntValue((string)global::g.kk.bzlc())));
            }

            internal static TaxType bbdx()
            {
                return (TaxType)Conversions.ToInteger(OptionValue((string)global::g.kk.bzld()));
            }

            internal static RoundTypeByInTax bbdy()
            {
                return (RoundTypeByInTax)Conversions.ToInteger(OptionValue((string)global::g.kk.bzle()));
            }

            internal static RoundTypeByOutTax bbdz()
            {
                return (RoundTypeByOutTax)Conversions.ToInteger(OptionValue((string)global::g.kk.bzlf()));
            }

            internal static int bbea()
            {
                return Conversions.ToInteger(OptionValue((string)global::g.kk.bzlg()));
            }

            internal static decimal bbeb()
            {
                return Conversions.ToDecimal(OptionValue((string)global::g.kk.bzlh()));
            }

            internal static ac.PasswordCheckMode υ(string fldname)
            {
                return (ac.PasswordCheckMode)Conversions.ToInteger(OptionValue(fldname));
            }

            internal static void bbec()
            {
                dtPetKind = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_KIND, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetKind);
                }
            }

            internal static void bbed()
            {
                dtPetBreed = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_BREED, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetBreed);
                }
            }

            internal static void bbee()
            {
                dtPetHairColor = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_HAIR_COLOR, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetHairColor);
                }
            }

            internal static void bbef()
            {
                dtPetChara = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_CHARACTER, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetChara);
                }
            }

            internal static void bbeg()
            {
                dtPetBuild = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_BUILD, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetBuild);
                }
            }

            internal static void bbeh()
            {
                dtPetDietary = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_DIETARY, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetDietary);
                }
            }

            internal static void bbei()
            {
                dtPetFeedlot = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_FEEDLOT, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetFeedlot);
                }
            }

            internal static void bbej()
            {
                dtPetLikefood = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_PET_LIKEFOOD, ac.ConnectionString2))
                {
                    adapter.Fill(dtPetLikefood);
                }
            }

            internal static void bbek()
            {
                rrs = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_BLOOD_EXAM_EVAL, ac.ConnectionString2))
                {
                    adapter.Fill(rrs);
                }
            }

            internal static void bbel()
            {
                rrt = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_BLOOD_EXAM_FINDING, ac.ConnectionString2))
                {
                    adapter.Fill(rrt);
                }
            }

            internal static int bbem()
            {
                return Conversions.ToInteger(OptionValue((string)global::g.kk.bzli()));
            }

            internal static int bben()
            {
                return Conversions.ToInteger(OptionValue((string)global::g.kk.bzlj()));
            }

            internal static int[] bbeo()
            {
                return GetPrtSetting((string)global::g.kk.bzlk());
            }

            internal static Point bbep()
            {
                return Point.Round(PointValue((string)global::g.kk.bzll(), (string)global::g.kk.bzlm()));
            }

            internal static Point bbeq()
            {
                return Point.Round(PointValue((string)global::g.kk.bzln(), (string)global::g.kk.bzlo()));
            }

            internal static bool bber()
            {
                return Conversions.ToBoolean(OptionValue((string)global::g.kk.bzlp()));
            }

            internal static Point bbes()
            {
                return Point.Round(PointValue((string)global::g.kk.bzlq(), (string)global::g.kk.bzlr()));
            }

            internal static bool bbet()
            {
                return Conversions.ToBoolean(OptionValue((string)global::g.kk.bzls()));
            }

            internal static Point bbeu()
            {
                return Point.Round(PointValue((string)global::g.kk.bzlt(), (string)global::g.kk.bzlu()));
            }

            internal static bool bbev()
            {
                return Conversions.ToBoolean(OptionValue((string)global::g.kk.bzlv()));
            }

            internal static Image bbew()
            {
                return EvviZo.My.Resources.Resources.ResourceManager.GetObject((string)global::g.kk.bzlw()) as Image;
            }

            internal static void bbex()
            {
                rru = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_INS, ac.ConnectionString2))
                {
                    adapter.Fill(rru);
                }
            }

            internal static void bbey()
            {
                rrv = new DataTable();
                using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + ac.MST_INS_PLAN, ac.ConnectionString2))
                {
                    adapter.Fill(rrv);
                }
            }

            internal static DataTable bbez()
            {
                if (rru == null)
                {
                    bbex();
                }
                return rru;
            }

            internal static DataTable bbfa()
            {
                if (rrv == null)
                {
                    bbey();
                }
                return rrv;
            }

            internal static string bbfb()
            {
                return OptionValue((string)global::g.kk.bzlx());
            }

            internal static string bbfc()
            {
                return OptionValue((string)global::g.kk.bzly());
            }

            internal static string bbfd()
            {
                return OptionValue((string)global::g.kk.bzlz());
            }

            internal static string bbfe()
            {
                return OptionValue((string)global::g.kk.bzma());
            }

            internal static string bbff()
            {
                return OptionValue((string)global::g.kk.bzmb());
            }

            internal static string bbfg()
            {
                return OptionValue((string)global::g.kk.bzmc());
            }

            internal static string bbfh()
            {
                return OptionValue((string)global::g.kk.bzmd());
            }

            internal static string bbfi()
            {
                return OptionValue((string)global::g.kk.bzme());
            }

            internal static string bbfj()
            {
                return OptionValue((string)global::g.kk.bzmf());
            }

            internal static string bbfk()
            {
                return OptionValue((string)global::g.kk.bzmg());
            }

            internal static string bbfl()
            {
                return OptionValue((string)global::g.kk.bzmh());
            }

            internal static string bbfm()
            {
                return OptionValue((string)global::g.kk.bzmi());
            }

            internal static string bbfn()
            {
                return OptionValue((string)global::g.kk.bzmj());
            }

            internal static string bbfo()
            {
                return OptionValue((string)global::g.kk.bzmk());
            }

            internal static string bbfp()
            {
                return OptionValue((string)global::g.kk.bzml());
            }

            internal static string bbfq()
            {
                return OptionValue((string)global::g.kk.bzmm());
            }

            internal static string bbfr()
            {
                return OptionValue((string)global::g.kk.bzmn());
            }

            internal static string bbfs()
            {
                return OptionValue((string)global::g.kk.bzmo());
            }

            internal static string bbft()
            {
                return OptionValue((string)global::g.kk.bzmp());
            }

            internal static string bbhg(string plan_code)
            {
                DataRow row = PlanRow(plan_code);
                return (row == null) ? "" : Conversions.ToString(row[(string)global::g.kk.bzmq()]);
            }

            internal static int bbhh(string plan_code)
            {
                DataRow row = PlanRow(plan_code);
                return (row == null) ? 0 : Conversions.ToInteger(row[(string)global::g.kk.bzmr()]);
            }

            internal static bool bbhi(string plan_code)
            {
                DataRow row = PlanRow(plan_code);
                return row != null && Conversions.ToBoolean(row[ac.COL_WEB_APP]);
            }

            internal static bool υ(ac.InsuranceType ins_type)
            {
                if (rru == null)
                {
                    bbex();
                }
                DataRow[] rows = rru.Select(ac.COL_INS_ID + " = " + Conversions.ToString((int)ins_type));
                return rows.Length > 0 && Conversions.ToBoolean(rows[0][ac.COL_WEB_APP]);
            }

            internal static int υ(string plan_code, int outpatient_count, int inpatient_count, int op_count)
            {
                DataRow row = PlanRow(plan_code);
                if (row == null)
                {
                    return 0;
                }
                int count = outpatient_count + inpatient_count + op_count;
                return Conversions.ToInteger(row[(string)global::g.kk.bzms()]) * Math.Max(count, 1);
            }

            internal static string bbhl(ac.InsuranceType ins_type)
            {
                if (rru == null)
                {
                    bbex();
                }
                DataRow[] rows = rru.Select(ac.COL_INS_ID + " = " + Conversions.ToString((int)ins_type));
                return (rows.Length > 0) ? Conversions.ToString(rows[0][(string)global::g.kk.bzmt()]) : "";
            }

            internal static string bbhj(string plan_code)
            {
                DataRow row = PlanRow(plan_code);
                return (row == null) ? "" : Conversions.ToString(row[ac.COL_INS_ID]);
            }

            internal static string bbhk(string plan_code)
            {
                DataRow row = PlanRow(plan_code);
                return (row == null) ? "" : Conversions.ToString(row[(string)global::g.kk.bzmu()]);
            }

        }
    }
}
