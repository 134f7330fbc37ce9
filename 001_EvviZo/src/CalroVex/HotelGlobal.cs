/*
 * Reads hotel accounting, receipt-layout, pet-master, blood-exam and insurance settings from SQL
 * Server into static DataTable fields of Core, and answers lookups from those cached tables. Five
 * accounting getters share settingTmpTable. They fill it from the account-setting query on first
 * use and then read its first row, so that query runs once rather than on every call. The Load
 * methods always refill their table, while GetInsInfo, GetInsPlan and some name lookups load only
 * when the field is still null. Many insurance getters and the receipt point, flag and image
 * getters read insInfoTmpTable, receiptInfoTable or receiptPointTable without loading them, so
 * those tables must be filled first. Plan names have their single quotes doubled before they are
 * placed in DataTable.Select filters.
 */
using CalroVex;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Drawing.Imaging;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace CalroVex
{
    partial class HotelGlobal
    {
        internal partial class Core
        {
            /// <summary>
            /// Return Tax Setting (In-Tax, Out-Tax and Free)
            /// </summary>
            internal static HotelGlobal.TaxType GetTaxType()
            {
                // The account settings are fetched only while the shared cache is null. Once it is
                // filled, later calls from this or the other setting getters reuse it and do not
                // see database changes made afterwards.
                if (settingTmpTable == null)
                {
                    // The field is assigned before Fill runs. If the query throws, the cache stays
                    // an empty table rather than null, so later calls skip the query and fail at
                    // Rows[0].
                    settingTmpTable = new DataTable();
                    // The SELECT text is SqlTran.Value followed by the account-setting statement,
                    // and SysGlobal.SqlStr supplies the connection string.
                    using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_SPEC_ACCNT_SETTING, SysGlobal.SqlStr))
                    {
                        rs.Fill(settingTmpTable);
                    }
                }
                // Only the first row is read, and an empty result throws at Rows[0]. The stored
                // value is text that is matched against the entries of EnumExplain.TaxTypeExplain,
                // not a numeric code.
                string typeString = Convert.ToString(settingTmpTable.Rows[0][DBFieldConst.ACCNT_SE]);
                HotelGlobal.TaxType typeResult;
                // Calling Compare with ignoreCase set to false makes the match case-sensitive.
                // Text that differs from an explanation only in letter case falls through to the
                // final else.
                if (string.Compare(typeString, EnumExplain.TaxTypeExplain[HotelGlobal.TaxType.InTax], false) == 0)
                {
                    typeResult = HotelGlobal.TaxType.InTax;
                }
                else if (string.Compare(typeString, EnumExplain.TaxTypeExplain[HotelGlobal.TaxType.OutTax], false) == 0)
                {
                    typeResult = HotelGlobal.TaxType.OutTax;
                }
                else if (string.Compare(typeString, EnumExplain.TaxTypeExplain[HotelGlobal.TaxType.Free], false) == 0)
                {
                    typeResult = HotelGlobal.TaxType.Free;
                }
                else
                {
                    // Text that matches none of the three explanations is treated as Free, the
                    // same result as an explicit Free setting.
                    typeResult = HotelGlobal.TaxType.Free;
                }
                return typeResult;
            }
            /// <summary>
            /// Return Tax Rounding Setting (Round, RoundUp and RoundDown)
            /// </summary>
            internal static HotelGlobal.RoundTypeByInTax GetRoundTypeByInTax()
            {
                if (settingTmpTable == null)
                {
                    settingTmpTable = new DataTable();
                    using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_SPEC_ACCNT_SETTING, SysGlobal.SqlStr))
                    {
                        rs.Fill(settingTmpTable);
                    }
                }
                HotelGlobal.RoundTypeByInTax roundType = default(HotelGlobal.RoundTypeByInTax);
                // The stored code selects the mode: 0 gives Round, 1 gives RoundUp and 2 gives
                // RoundDown.
                switch (Conversions.ToInteger(settingTmpTable.Rows[0][DBFieldConst.FRA_CAL_OPTN_SE]))
                {
                    case 0:
                        roundType = HotelGlobal.RoundTypeByInTax.Round;
                        break;

                    case 1:
                        roundType = HotelGlobal.RoundTypeByInTax.RoundUp;
                        break;

                    case 2:
                        roundType = HotelGlobal.RoundTypeByInTax.RoundDown;
                        break;

                    // Any other code leaves roundType at default(RoundTypeByInTax), the enum's
                    // zero value, and does not throw.
                    default:
                        break;
                }
                return roundType;
            }
            /// <summary>
            /// Return Out-Tax Rounding Setting
            /// </summary>
            internal static HotelGlobal.RoundTypeByOutTax GetRoundTypeByOutTax()
            {
                if (settingTmpTable == null)
                {
                    settingTmpTable = new DataTable();
                    using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_SPEC_ACCNT_SETTING, SysGlobal.SqlStr))
                    {
                        rs.Fill(settingTmpTable);
                    }
                }
                HotelGlobal.RoundTypeByOutTax roundType = default(HotelGlobal.RoundTypeByOutTax);
                // Codes 0 to 4 map in order to Round_Ten, RoundDown_Ten, Round_One, RoundDown_One
                // and FiveRound. For example, a stored 3 yields RoundDown_One.
                switch (Conversions.ToInteger(settingTmpTable.Rows[0][DBFieldConst.FRA_GUBN_SE]))
                {
                    case 0:
                        roundType = HotelGlobal.RoundTypeByOutTax.Round_Ten;
                        break;

                    case 1:
                        roundType = HotelGlobal.RoundTypeByOutTax.RoundDown_Ten;
                        break;

                    case 2:
                        roundType = HotelGlobal.RoundTypeByOutTax.Round_One;
                        break;

                    case 3:
                        roundType = HotelGlobal.RoundTypeByOutTax.RoundDown_One;
                        break;

                    case 4:
                        roundType = HotelGlobal.RoundTypeByOutTax.FiveRound;
                        break;
                    
                    // Codes outside 0 to 4 return default(RoundTypeByOutTax), the enum's zero
                    // value.
                    default:
                        break;
                }
                return roundType;
            }
            /// <summary>
            /// Return The Day of The Receipt DateTime.
            /// [1 : Today, 2: Tomorrow, 3: Day after tomorrow]
            /// </summary>
            internal static int GetReceiptDateType()
            {
                if (settingTmpTable == null)
                {
                    settingTmpTable = new DataTable();
                    using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_SPEC_ACCNT_SETTING, SysGlobal.SqlStr))
                    {
                        rs.Fill(settingTmpTable);
                    }
                }
                // The stored number is returned as it is, with no range check against 1 to 3. A
                // DBNull or non-numeric value makes Conversions.ToInteger throw.
                int setValue = Conversions.ToInteger(settingTmpTable.Rows[0][DBFieldConst.RECEPT_DT_DEFAULT_VALUE]);
                return setValue;
            }
            /// <summary>
            /// Return Customer Tax Rate
            /// </summary>
            internal static decimal GetTaxRate()
            {
                // The rate starts at 0.1, which is 1 divided by 10. This is the value returned
                // when an exception occurs, because the assignments below come after the work that
                // can fail.
                decimal taxValue = decimal.Divide(1, 10);
                try
                {
                    // The cache is filled here as well, because TXRTO is read from it directly
                    // after the tax-type check.
                    if (settingTmpTable == null)
                    {
                        settingTmpTable = new DataTable();
                        using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_SPEC_ACCNT_SETTING, SysGlobal.SqlStr))
                        {
                            rs.Fill(settingTmpTable);
                        }
                    }
                    // The tax type comes from HotelGlobal.GetTaxType. When that is Free, the rate
                    // is 0 whatever TXRTO holds.
                    if (HotelGlobal.GetTaxType() != HotelGlobal.TaxType.Free)
                    {
                        // TXRTO is stored as a percentage and turned into a fraction. For example,
                        // a stored 8 gives 8 / 100 = 0.08.
                        taxValue = decimal.Divide(Conversions.ToDecimal(settingTmpTable.Rows[0][DBFieldConst.TXRTO]), 100);
                    }
                    else
                    {
                        taxValue = 0;
                    }
                }
                catch (Exception exc)
                {
                    // The exception is recorded in the Visual Basic project error state, cleared
                    // and then discarded. A failed query or conversion therefore returns the
                    // starting 0.1 rather than propagating.
                    ProjectData.SetProjectError(exc);
                    Exception ex = exc;
                    ProjectData.ClearProjectError();
                }
                return taxValue;
            }
            /// <summary>
            /// Check Login Information
            /// </summary>
            internal static SysGlobal.PasswordCheckMode login(string password)
            {
                SysGlobal.PasswordCheckMode resultType;
                using (SqlConnection conn = new SqlConnection(SysGlobal.SqlStr))
                {
                    SqlCommand cmd = conn.CreateCommand();
                    // The password travels as the @password parameter of the database function and
                    // is not concatenated into the SQL text. A null password is sent as an empty
                    // string.
                    cmd.CommandText = SqlTran.Value + "SELECT dbo.FN_CHECK_PASSOWRD (@password)" + SysGlobal.SQL_TERMINATOR;
                    cmd.Parameters.AddWithValue("@password", password ?? "");
                    // The connection is opened outside the try below, so a connection failure
                    // reaches the caller instead of becoming DbErr.
                    conn.Open();
                    try
                    {
                        // The function's scalar result is cast straight to PasswordCheckMode, so
                        // the database function decides which mode comes back.
                        resultType = (SysGlobal.PasswordCheckMode)Conversions.ToInteger(cmd.ExecuteScalar());
                    }
                    catch (Exception exc2)
                    {
                        ProjectData.SetProjectError(exc2);
                        Exception exc = exc2;
                        // Any failure while executing the function or converting its result, such
                        // as a DBNull scalar, is reported as DbErr.
                        resultType = SysGlobal.PasswordCheckMode.DbErr;
                        ProjectData.ClearProjectError();
                    }
                    conn.Close();
                }
                return resultType;
            }
            /// <summary>
            /// Get Pet Kind information to Tmp table.
            /// </summary>
            internal static void LoadPetKind()
            {
                // Each Load method replaces its field with a new table on every call and discards
                // the earlier rows. Because the field is assigned before Fill, a failed query
                // leaves an empty table in place rather than null.
                petKindTable = new DataTable();
                // Rows are ordered by SNO, so any code that picks rows by position follows that
                // order.
                using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_PET_KIND + "ORDER BY SNO", SysGlobal.SqlStr))
                {
                    rs.Fill(petKindTable);
                }
            }
            /// <summary>
            /// Get Pet Breed information to Tmp table.
            /// </summary>
            internal static void LoadPetBreed()
            {
                // Breeds are reloaded in full and ordered by SNO, like the pet kinds above.
                petBreedTable = new DataTable();
                using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_PET_BREED + "ORDER BY SNO", SysGlobal.SqlStr))
                {
                    rs.Fill(petBreedTable);
                }
            }
            /// <summary>
            /// Get Pet Hair Color information to Tmp table.
            /// </summary>
            internal static void LoadPetHairColor()
            {
                petHairColorTable = new DataTable();
                using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_PET_HAIR_COLOR + "ORDER BY SNO", SysGlobal.SqlStr))
                {
                    rs.Fill(petHairColorTable);
                }
            }
            /// <summary>
            /// Get Pet Character information to Tmp table.
            /// </summary>
            internal static void LoadPetCharacter()
            {
                // Character rows follow the same refill-and-order-by-SNO pattern.
                petCharacterTable = new DataTable();
                using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_PET_CHARACTER + "ORDER BY SNO", SysGlobal.SqlStr))
                {
                    rs.Fill(petCharacterTable);
                }
            }
            /// <summary>
            /// Get Pet Build information to Tmp table.
            /// </summary>
            internal static void LoadPetBuild()
            {
                petBuildTable = new DataTable();
                using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_PET_BUILD + "ORDER BY SNO", SysGlobal.SqlStr))
                {
                    rs.Fill(petBuildTable);
                }
            }
            /// <summary>
            /// Get Pet Dietary information to Tmp table.
            /// </summary>
            internal static void LoadPetDietary()
            {
                // Dietary rows likewise replace the previous table on every call.
                petDietaryTable = new DataTable();
                using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_PET_DIETARY + "ORDER BY SNO", SysGlobal.SqlStr))
                {
                    rs.Fill(petDietaryTable);
                }
            }
            /// <summary>
            /// Get Pet FeedLot information to Tmp table.
            /// </summary>
            internal static void LoadPetFeedlot()
            {
                petFeedlotTable = new DataTable();
                using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_PET_FEEDLOT + "ORDER BY SNO", SysGlobal.SqlStr))
                {
                    rs.Fill(petFeedlotTable);
                }
            }
            /// <summary>
            /// Get Pet Like Food information to Tmp table.
            /// </summary>
            internal static void LoadPetLikefood()
            {
                petLikefoodTable = new DataTable();
                using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_PET_LIKEFOOD + "ORDER BY SNO", SysGlobal.SqlStr))
                {
                    rs.Fill(petLikefoodTable);
                }
            }
            /// <summary>
            /// Get Blood Examin Evaluation information to Tmp table.
            /// </summary>
            internal static void LoadBloodExamEval()
            {
                // The two blood-exam master tables are ordered by CODE rather than SNO.
                bloodExamEvalTable = new DataTable();
                using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_BLOOD_EXAM_EVAL + "ORDER BY CODE", SysGlobal.SqlStr))
                {
                    rs.Fill(bloodExamEvalTable);
                }
            }
            /// <summary>
            /// Get Blood Examin Finding information to Tmp table.
            /// </summary>
            internal static void LoadBloodExamFinding()
            {
                bloodExamFindingTable = new DataTable();
                using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_BLOOD_EXAM_FINDING + "ORDER BY CODE", SysGlobal.SqlStr))
                {
                    rs.Fill(bloodExamFindingTable);
                }
            }
            /// <summary>
            /// Return Blood Examin Lower Limit.
            /// </summary>
            internal static int GetBloodExamLowerLimit()
            {
                // The value 210 is returned when the query, the row lookup or the conversion
                // fails, which includes the case where no row has FLAG = 1.
                int setValue = 210;
                try
                {
                    var rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_BLOOD_EXAM_GENERAL + "WHERE FLAG = 1", SysGlobal.SqlStr);
                    // This local table shadows the shared settingTmpTable field, so the
                    // account-setting cache is neither read nor changed here.
                    DataTable settingTmpTable = new DataTable();
                    
                    rs.Fill(settingTmpTable);
                    // Only the first column of the first matching row is used, so the column order
                    // of the query decides which value is read.
                    setValue = Conversions.ToInteger(settingTmpTable.Rows[0][0]);
                }
                catch (Exception exc)
                {
                    ProjectData.SetProjectError(exc);
                    Exception ex = exc;
                    ProjectData.ClearProjectError();
                }
                return setValue;
            }
            /// <summary>
            /// Return Blood Examin Upper Limit.
            /// </summary>
            internal static int GetBloodExamUpperLimit()
            {
                // This mirrors the lower-limit reader but filters on FLAG = 2 and falls back to 8
                // when anything fails.
                int setValue = 8;
                try
                {
                    var rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_BLOOD_EXAM_GENERAL + "WHERE FLAG = 2", SysGlobal.SqlStr);
                    DataTable settingTmpTable = new DataTable();
                    
                    rs.Fill(settingTmpTable);
                    setValue = Conversions.ToInteger(settingTmpTable.Rows[0][0]);
                }
                catch (Exception exc)
                {
                    ProjectData.SetProjectError(exc);
                    Exception ex = exc;
                    ProjectData.ClearProjectError();
                }
                return setValue;
            }
            /// <summary>
            /// Retur the location of Receipt Print Out.
            /// </summary>
            internal static int[] GetReceiptListPoint()
            {
                // The array comes from GetReceiptInfo for the REPRT_OUTPT_BOUNDARY field and is
                // returned unchanged.
                int[] location = GetReceiptInfo(DBFieldConst.REPRT_OUTPT_BOUNDARY);
                return location;
            }
            /// <summary>
            /// Retur the location of Statement Print Out.
            /// </summary>
            internal static Point GetReceiptStatementPoint()
            {
                Point p = new Point(0, 0);
                // The offset is stored as "x,y" text, so "120,45" becomes Point(120, 45). A value
                // with no comma keeps (0, 0), parts after the second are ignored and a non-numeric
                // part throws. receiptPointTable must already hold at least one row.
                string[] tmp = Strings.Split(Conversions.ToString(receiptPointTable.Rows[0][DBFieldConst.STTMNT_OFSET]), ",");
                if (tmp.Length >= 2)
                {
                    p = new Point(Conversions.ToInteger(tmp[0]), Conversions.ToInteger(tmp[1]));
                }
                return p;
            }
            /// <summary>
            /// Retur the location of Receipt Print Out Date.
            /// </summary>
            internal static Point GetReceiptDateJaPoint()
            {
                Point p = new Point(0, 0);
                // The date offset is parsed with the same "x,y" rules as the statement offset,
                // read from RECEPT_DT_OFSET.
                string[] tmp = Strings.Split(Conversions.ToString(receiptPointTable.Rows[0][DBFieldConst.RECEPT_DT_OFSET]), ",");
                if (tmp.Length >= 2)
                {
                    p = new Point(Conversions.ToInteger(tmp[0]), Conversions.ToInteger(tmp[1]));
                }
                return p;
            }
            /// <summary>
            /// Return the setting true: print insurance company, false: do not print insurance company
            /// </summary>
            internal static bool GetInsCo()
            {
                // receiptInfoTable is read without being loaded, so it must already contain at
                // least one row before this getter or the other receipt-flag getters run.
                bool flag = Conversions.ToBoolean(receiptInfoTable.Rows[0][DBFieldConst.INSU_CO_SE]);
                return flag;
            }
            /// <summary>
            /// Retur the location of Receipt Print Out Date.
            /// </summary>
            internal static Point GetReceiptDateEnPoint()
            {
                Point p = new Point(0, 0);
                // Parsing is the same as in GetReceiptDateJaPoint, but the value is read from the
                // RECEPT_DT_OFSET_EN column.
                string[] tmp = Strings.Split(Conversions.ToString(receiptPointTable.Rows[0][DBFieldConst.RECEPT_DT_OFSET_EN]), ",");
                if (tmp.Length >= 2)
                {
                    p = new Point(Conversions.ToInteger(tmp[0]), Conversions.ToInteger(tmp[1]));
                }
                return p;
            }
            /// <summary>
            /// Return the receipt option setting.
            /// </summary>
            internal static bool GetReceiptOptionFlag()
            {
                // The option flag is converted with Conversions.ToBoolean, so stored numbers and
                // "True"/"False" text both convert, while DBNull throws.
                bool flag = Conversions.ToBoolean(receiptInfoTable.Rows[0][DBFieldConst.RECEPT_OPTN_SE]);
                return flag;
            }
            /// <summary>
            /// Return the location of the receipt option print out.
            /// </summary>
            internal static Point GetReceiptOptionPoint()
            {
                Point p = new Point(0, 0);
                // The option offset uses the same "x,y" format, and a malformed value falls back
                // to (0, 0).
                string[] tmp = Strings.Split(Conversions.ToString(receiptPointTable.Rows[0][DBFieldConst.RECEPT_OPTN_OFSET]), ",");
                if (tmp.Length >= 2)
                {
                    p = new Point(Conversions.ToInteger(tmp[0]), Conversions.ToInteger(tmp[1]));
                }
                return p;
            }
            /// <summary>
            /// Return true when a receipt output image is selected.
            /// </summary>
            internal static bool IsReceiptPrint()
            {
                // A stored REPRT_OUTPT_SORT of -1 means no output image. Any other value returns
                // true, including values that GetReceiptImage has no case for.
                bool flag = !(Conversions.ToInteger(receiptInfoTable.Rows[0][DBFieldConst.REPRT_OUTPT_SORT]) == -1);
                return flag;
            }
            /// <summary>
            /// Return Receipt Image
            /// </summary>
            internal static System.Drawing.Image GetReceiptImage()
            {
                Bitmap m_Image = null;
                Metafile m_vImage = null;
                // Subtracting -1 shifts the stored code up by one, so -1 lands on case 0. A stored
                // 0 uses the picture bytes saved in the row, and stored 1 to 4 load the four
                // resource files. Codes outside -1 to 4 match no case and leave both images null.
                switch (Conversions.ToInteger(receiptInfoTable.Rows[0][DBFieldConst.REPRT_OUTPT_SORT]) - -1)
                {
                    case 0:
                        m_Image = null;
                        m_vImage = null;
                        break;

                    case 1:
                        {
                            byte[] tmp = null;
                            // A DBNull picture column leaves both images null, so the method
                            // returns null just as it does for code -1.
                            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(receiptInfoTable.Rows[0][DBFieldConst.REPRT_OUTPT_PC])))
                            {
                                tmp = null;
                            }
                            else
                            {
                                tmp = (byte[])receiptInfoTable.Rows[0][DBFieldConst.REPRT_OUTPT_PC];
                                string fileExt = Conversions.ToString(receiptInfoTable.Rows[0][DBFieldConst.REPRT_OUTPT_FILE_EXTNSN]);
                                ImageConverter imgCnvrt = new ImageConverter();
                                // The saved file extension decides the decoding. A
                                // case-insensitive match with DotString.WMF is read as a vector
                                // Metafile, and anything else as a Bitmap. The cast throws if
                                // ImageConverter returns the other image type.
                                if (fileExt.Equals(DotString.WMF, StringComparison.CurrentCultureIgnoreCase))
                                {
                                    m_vImage = (Metafile)imgCnvrt.ConvertFrom(tmp);
                                    m_Image = null;
                                }
                                else
                                {
                                    m_vImage = null;
                                    m_Image = (Bitmap)imgCnvrt.ConvertFrom(tmp);
                                }
                            }
                            break;
                        }
                    case 2:
                        // The resource images are built by ImageHelper.CreateMetafile from files
                        // under SysGlobal.PATH_RESOURCE_DIR and are always vector images.
                        m_vImage = ImageHelper.CreateMetafile(SysGlobal.PATH_RESOURCE_DIR + ReceiptPath.RECEPT_IMAGE_DOC_FILE);
                        break;

                    case 3:
                        m_vImage = ImageHelper.CreateMetafile(SysGlobal.PATH_RESOURCE_DIR + ReceiptPath.RECEPT_IMAGE_PNG_FILE);
                        break;

                    case 4:
                        m_vImage = ImageHelper.CreateMetafile(SysGlobal.PATH_RESOURCE_DIR + ReceiptPath.RECEPT_IMAGE_DCR_FILE);
                        break;

                    case 5:
                        m_vImage = ImageHelper.CreateMetafile(SysGlobal.PATH_RESOURCE_DIR + ReceiptPath.RECEPT_IMAGE_PDW_FILE);
                        break;
                }
                // A vector image is rasterised into a new Bitmap of the same width and height
                // using bicubic interpolation, so callers receive either a Bitmap or null.
                if (m_Image == null && m_vImage != null)
                {
                    m_Image = new Bitmap(m_vImage.Width, m_vImage.Height);
                    using (Graphics m_g = Graphics.FromImage(m_Image))
                    {
                        m_g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic;
                        m_g.DrawImage(m_vImage, 0, 0, m_vImage.Width, m_vImage.Height);
                        m_g.Dispose();
                    }
                }
                return m_Image;
            }
            /// <summary>
            /// Load Insurance Company information
            /// </summary>
            internal static void LoadInsInfo()
            {
                // This reloads the company table on every call. GetInsInfo and the company-name
                // getters load it only while the field is null.
                insInfoTmpTable = new DataTable();
                using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_INS, SysGlobal.SqlStr))
                {
                    rs.Fill(insInfoTmpTable);
                }
            }
            /// <summary>
            /// Load Insurance Company Setting information
            /// </summary>
            internal static void LoadInsPlan()
            {
                // This reloads the plan table on every call. GetInsPlan and the plan-name lookups
                // that check for null reuse any existing table.
                insPlanTmpTable = new DataTable();
                using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_INS_PLAN, SysGlobal.SqlStr))
                {
                    rs.Fill(insPlanTmpTable);
                }
            }
            /// <summary>
            /// Get insurance company information
            /// </summary>
            internal static DataTable GetInsInfo()
            {
                // A table already filled by LoadInsInfo is reused here, and the query runs only
                // when the field is null.
                if (insInfoTmpTable == null)
                {
                    insInfoTmpTable = new DataTable();
                    using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_INS, SysGlobal.SqlStr))
                    {
                        rs.Fill(insInfoTmpTable);
                    }
                }
                // A copy is returned so that callers can edit or dispose the result without
                // changing the shared cache.
                DataTable copyTable = insInfoTmpTable.Copy();
                return copyTable;
            }
            /// <summary>
            /// Get insurance company setting
            /// </summary>
            internal static DataTable GetInsPlan()
            {
                if (insPlanTmpTable == null)
                {
                    insPlanTmpTable = new DataTable();
                    using (SqlDataAdapter rs = new SqlDataAdapter(SqlTran.Value + SysGlobal.MST_INS_PLAN, SysGlobal.SqlStr))
                    {
                        rs.Fill(insPlanTmpTable);
                    }
                }
                // The plan cache is copied for the same reason, and its rows keep the order the
                // query returned.
                DataTable copyTable = insPlanTmpTable.Copy();
                return copyTable;
            }
            /// <summary>
            /// Return insurance company name by the plan name.
            /// </summary>
            internal static string GetInsPlanNameByName(string insPlanName)
            {
                string companyName = "";
                if (insPlanTmpTable == null)
                {
                    // The plan table is loaded through HotelGlobal.LoadInsPlan only when the field
                    // is still null.
                    HotelGlobal.LoadInsPlan();
                }
                // A null or empty plan name skips both lookups and returns an empty company name.
                if (insPlanName != null && string.Compare(insPlanName, "", false) != 0)
                {
                    // The plan name is quoted as a string literal in the Select filter. A name
                    // matching no plan throws on [0], and insInfoTmpTable is assumed to be loaded
                    // already.
                    int insPlanCode = Conversions.ToInteger(insPlanTmpTable.Select("PLAN_NM = '" + Strings.Replace(insPlanName, "'", "''") + "' ")[0][DBFieldConst.CO_CODE]);
                    // The plan's CO_CODE links it to a company row, whose CO_NM is returned. For
                    // example, a plan with CO_CODE 2 returns the name stored on company row 2.
                    companyName = Conversions.ToString(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString(insPlanCode))[0][DBFieldConst.CO_NM]);
                }
                return companyName;
            }
            /// <summary>
            /// Return insurance company rate by the name.
            /// </summary>
            internal static int GetInsPlanRateByName(string insPlanName)
            {
                int rate = 0;
                if (insPlanTmpTable == null)
                {
                    HotelGlobal.LoadInsPlan();
                }
                // No null or empty check is made here. A plan name that matches no row returns 0
                // instead of throwing.
                DataRow[] dataTmpRows = insPlanTmpTable.Select("PLAN_NM = '" + Strings.Replace(insPlanName, "'", "''") + "' ");
                if (dataTmpRows.Length > 0)
                {
                    // INS_SMRC_RATE is converted with Conversions.ToInteger, so a fractional
                    // stored rate is rounded to a whole number.
                    rate = Conversions.ToInteger(dataTmpRows[0][DBFieldConst.INS_SMRC_RATE]);
                }
                return rate;
            }
            /// <summary>
            /// Return  insurance company Skip by the name.
            /// </summary>
            internal static bool GetInsPlanSkipByName(string insPlanName)
            {
                bool skip = false;
                // The plan table is reloaded from the database on every call, not only when it is
                // null.
                HotelGlobal.LoadInsPlan();
                if (insPlanName != null && string.Compare(insPlanName, "", false) != 0)
                {
                    // This plan lookup sits outside the try, so an unknown plan name throws. Only
                    // the company lookup and its conversion below fall back to false.
                    int insPlanCode = Conversions.ToInteger(insPlanTmpTable.Select("PLAN_NM = '" + Strings.Replace(insPlanName, "'", "''") + "' ")[0][DBFieldConst.CO_CODE]);
                    try
                    {
                        DataRow[] rows = insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString(insPlanCode));
                        if (rows.Length > 0)
                        {
                            skip = Conversions.ToBoolean(rows[0][DBFieldConst.INS_SKIP]);
                        }
                    }
                    catch (Exception exc)
                    {
                        ProjectData.SetProjectError(exc);
                        Exception ex = exc;
                        ProjectData.ClearProjectError();
                    }
                }
                return skip;
            }
            /// <summary>
            /// Return insurance company Skip by the Enum.
            /// </summary>
            internal static bool GetInsPlanSKip(SysGlobal.InsuranceType insuranceType)
            {
                // The insurance type's integer value is used as CO_CODE. A code with no company
                // row throws at [0], and insInfoTmpTable must already be loaded.
                bool isJoin = Conversions.ToBoolean(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString((int)insuranceType))[0][DBFieldConst.INS_SKIP]);
                return isJoin;
            }
            /// <summary>
            /// Return insurance company name.
            /// </summary>
            internal static string GetInsCompanyName()
            {
                // The three company-text getters load the company table only while it is null,
                // then read the fixed CO_CODE rows 1, 2 and 3. Each one throws if its row is
                // missing.
                if (insInfoTmpTable == null)
                {
                    HotelGlobal.LoadInsInfo();
                }
                string coName = Conversions.ToString(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString(1))[0][DBFieldConst.CO_NM]);
                return coName;
            }
            /// <summary>
            /// Return Dog & Cat Special statement.
            /// </summary>
            internal static string GetInsDogCat()
            {
                if (insInfoTmpTable == null)
                {
                    HotelGlobal.LoadInsInfo();
                }
                // The text returned here comes from the CO_NM column of row 2, the same column
                // that GetInsCompanyName reads from row 1.
                string StatementText = Conversions.ToString(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString(2))[0][DBFieldConst.CO_NM]);
                return StatementText;
            }
            /// <summary>
            /// Return Special Company Statement.
            /// </summary>
            internal static string GetInsCompany()
            {
                if (insInfoTmpTable == null)
                {
                    HotelGlobal.LoadInsInfo();
                }
                string StatementText = Conversions.ToString(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString(3))[0][DBFieldConst.CO_NM]);
                return StatementText;
            }
            /// <summary>
            /// Return the Dog & Cat insurance remark.
            /// </summary>
            internal static string GetInsDogCatRemark()
            {
                // This reads insInfoTmpTable without loading it first, as do the business-number
                // and margin getters below, so a company-text getter or LoadInsInfo must have run
                // earlier.
                string text = Conversions.ToString(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString(2))[0][DBFieldConst.CO_RMK]);
                return text;
            }
            /// <summary>
            /// Return the insurance company business number.
            /// </summary>
            internal static string GetInsBusinessNumber()
            {
                // CO_BSNNO and CO_BSNO are two different columns. This getter reads CO_BSNNO and
                // GetInsBusinessNumberCo reads CO_BSNO, both from row 1.
                string text = Conversions.ToString(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString(1))[0][DBFieldConst.CO_BSNNO]);
                return text;
            }
            /// <summary>
            /// Return the insurance company business number.
            /// </summary>
            internal static string GetInsBusinessNumberCo()
            {
                string text = Conversions.ToString(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString(1))[0][DBFieldConst.CO_BSNO]);
                return text;
            }
            /// <summary>
            /// Return insurance company margin text.
            /// </summary>
            internal static string GetInsMrgn()
            {
                // The margin text of row 1 is followed by whatever GetInsMrgnSuffix returns.
                string rateText = Conversions.ToString(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString(1))[0][DBFieldConst.CO_MRGN]) + GetInsMrgnSuffix();
                return rateText;
            }
            internal static string GetInsNote1()
            {
                string text = "";
                return text;
            }
            internal static string GetInsNote2()
            {
                string text = "";
                return text;
            }
            /// <summary>
            /// Return the Dog & Cat insurance business number.
            /// </summary>
            internal static string GetInsDogCatBusinessNumber()
            {
                // The two business-number columns are read again, this time from CO_CODE 2.
                string text = Conversions.ToString(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString(2))[0][DBFieldConst.CO_BSNNO]);
                return text;
            }
            /// <summary>
            /// Return the Dog & Cat insurance business number.
            /// </summary>
            internal static string GetInsDogCatBusinessNumberCo()
            {
                string text = Conversions.ToString(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString(2))[0][DBFieldConst.CO_BSNO]);
                return text;
            }
            /// <summary>
            /// Return Dog & Cat insurance margin text.
            /// </summary>
            internal static string GetInsDogCatMrgn()
            {
                // Unlike the row 1 and row 3 margins, this returns the stored margin with no
                // suffix appended.
                string text3 = Conversions.ToString(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString(2))[0][DBFieldConst.CO_MRGN]);
                return text3;
            }
            internal static string GetInsDogCatNote1()
            {
                string text = "";
                return text;
            }
            internal static string GetInsDogCatNote2()
            {
                string text = "";
                return text;
            }
            /// <summary>
            /// Return the special company business number.
            /// </summary>
            internal static string GetInsCompanyBusinessNumber()
            {
                // These are the row 3 versions of the business-number getters and read the same
                // two columns.
                string text = Conversions.ToString(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString(3))[0][DBFieldConst.CO_BSNNO]);
                return text;
            }
            /// <summary>
            /// Return the special company business number.
            /// </summary>
            internal static string GetInsCompanyBusinessNumberCo()
            {
                string text = Conversions.ToString(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString(3))[0][DBFieldConst.CO_BSNO]);
                return text;
            }
            /// <summary>
            /// Return special company margin text.
            /// </summary>
            internal static string GetInsCompanyMrgn()
            {
                // The margin text of row 3 is followed by whatever GetInsCompanyMrgnSuffix
                // returns.
                string text4 = Conversions.ToString(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString(3))[0][DBFieldConst.CO_MRGN]) + GetInsCompanyMrgnSuffix();
                return text4;
            }
            internal static string GetInsCompanyNote1()
            {
                string text = "";
                return text;
            }
            internal static string GetInsCompanyNote2()
            {
                string text = "";
                return text;
            }
            /// <summary>
            /// Get insurance rate by the plan name.
            /// </summary>
            internal static int GetInsRate(string startingStr, int serviceFee, int tax1, int tax2)
            {
                int rate = 0;
                // A null or empty plan name, or one that matches no plan, yields 0.
                // insPlanTmpTable must already be loaded because this method does not load it.
                if ((startingStr != null) & (string.Compare(startingStr, "", false) != 0))
                {
                    DataRow[] rows = insPlanTmpTable.Select("PLAN_NM = '" + Strings.Replace(startingStr, "'", "''") + "' ");
                    if (rows.Length != 0)
                    {
                        // The fee rate is converted to an integer before the multiplication, while
                        // each tax rate is multiplied as stored and the product is then rounded.
                        // For example, rates of 2, 0.5 and 0 with serviceFee 1000, tax1 80 and
                        // tax2 30 give 2000 + 40 + 0 = 2040. The checked arithmetic throws
                        // OverflowException if the sum leaves the int range.
                        return checked(Conversions.ToInteger(rows[0][DBFieldConst.INS_FC_RT]) * serviceFee + Conversions.ToInteger(Operators.MultiplyObject(rows[0][DBFieldConst.INS_TAX_1_RT], tax1)) + Conversions.ToInteger(Operators.MultiplyObject(rows[0][DBFieldConst.INS_TAX_2_RT], tax2)));
                    }
                    return rate;
                }
                return rate;
            }
            /// <summary>
            /// Return insurance company code by the insurance type.
            /// </summary>
            internal static string GetCompanyCode(SysGlobal.InsuranceType insuranceType)
            {
                // The insurance type's integer value selects the company row, and leading and
                // trailing whitespace is trimmed from CO_CD, so " A1 " becomes "A1".
                string companyCode = Conversions.ToString(insInfoTmpTable.Select("CO_CODE = " + Conversions.ToString((int)insuranceType))[0][DBFieldConst.CO_CD]);
                companyCode = companyCode.Trim();
                return companyCode;
            }
            /// <summary>
            /// Return insurance company plan code by the plan name.
            /// </summary>
            internal static string GetPlanCode(string insPlanName)
            {
                string planCode;
                // Null or empty names return an empty string without touching the plan table.
                if ((insPlanName == null) || (string.Compare(insPlanName, "", false) == 0))
                {
                    planCode = "";
                }
                else
                {
                    string codeStr = "";
                    // The plan row's CO_CODE is returned as text, which is the company code linked
                    // to that plan. A name that matches no plan returns an empty string, and
                    // insPlanTmpTable must already be loaded.
                    DataRow[] rows = insPlanTmpTable.Select("PLAN_NM = '" + Strings.Replace(insPlanName, "'", "''") + "' ");
                    if (rows.Length != 0)
                    {
                        codeStr = Conversions.ToString(rows[0][DBFieldConst.CO_CODE]);
                    }
                    planCode = codeStr;
                }
                return planCode;
            }
            /// <summary>
            /// Return insurance company plan code keyword by the plan name.
            /// </summary>
            internal static string GetClmKeyWord(string insPlanName)
            {
                string keyword;
                if ((insPlanName == null) || (string.Compare(insPlanName, "", false) == 0))
                {
                    keyword = "";
                }
                else
                {
                    string codeStr = "";
                    // This is the same lookup as GetPlanCode but returns KEY_WORD. An unknown plan
                    // name gives an empty string.
                    DataRow[] rows = insPlanTmpTable.Select("PLAN_NM = '" + Strings.Replace(insPlanName, "'", "''") + "' ");
                    if (rows.Length != 0)
                    {
                        codeStr = Conversions.ToString(rows[0][DBFieldConst.KEY_WORD]);
                    }
                    keyword = codeStr;
                }
                return keyword;
            }
        }
    }
}
