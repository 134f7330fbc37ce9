/*
 * Loads and checks data for the consultation-history form of the current record, CurrentKarte.Id.
 * LoadAttachmentList runs two joined queries and merges their rows into one shared AttachmentTable
 * with a common column set. CheckRequestState decides, by product type, whether a record may be
 * requested by comparing a cached in-memory value with the database value. LoadTables fills three
 * sub tables, then the consultation tables, then sets up the grid, in that order. The option
 * buttons redraw the history view after stopping any running background load thread.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Data.SqlClient;
using System.Text;
using System.Windows.Forms;
using MedicalCalcu = w.EtcFunction;

namespace EvviZo
{
    public partial class FormConsultHistory : Form
    {
        private void LoadAttachmentList()
        {
            try
            {
                string sql = string.Empty;
                var dtsoap = new DataTable();
                // The first query fetches image-table rows joined with the consultation history
                // for the current record. The second query fetches schema rows the same way, and
                // the two result sets are merged below.
                sql = new StringBuilder(Texts.SqlSelectAllFrom).Append(Defines.TBL_IMAGES).Append(Texts.ImagesJoin).Append(Defines.TBL_CONSULT_HISTORY).Append(Texts.ImagesWhere).Append(Conversions.ToString(CurrentKarte.Id)).Append(Texts.ImagesTail).ToString();
                using (var daCommandsoap = new SqlDataAdapter(sql, Defines.ConnectionString))
                {
                    daCommandsoap.Fill(dtsoap);
                }
                var dt = new DataTable();
                sql = new StringBuilder(Texts.SqlSelectAllFrom).Append(Defines.TBL_SCHEMA).Append(Texts.SchemaJoin).Append(Defines.TBL_CONSULT_HISTORY).Append(Texts.SchemaWhere).Append(Conversions.ToString(CurrentKarte.Id)).Append(Texts.SchemaTail).ToString();
                using (var daCommand = new SqlDataAdapter(sql, Defines.ConnectionString))
                {
                    daCommand.Fill(dt);
                }
                // The table is built once with 15 columns. Later calls only Clear it, which drops
                // the rows but keeps the columns. Any code bound to AttachmentTable therefore
                // keeps the same object across reloads.
                if (AttachmentTable == null)
                {
                    AttachmentTable = new DataTable();
                    AttachmentTable.Columns.Add(Texts.ColKind, Type.GetType(Texts.TypeNameString));
                    AttachmentTable.Columns.Add(Texts.ColId, Type.GetType(Texts.TypeNameNumber));
                    AttachmentTable.Columns.Add(Texts.ColHistoryId, Type.GetType(Texts.TypeNameNumber));
                    AttachmentTable.Columns.Add(Texts.ColDate, Type.GetType(Texts.TypeNameString));
                    AttachmentTable.Columns.Add(Texts.ColRegDate, Type.GetType(Texts.TypeNameNumber));
                    AttachmentTable.Columns.Add(Texts.ColStaff, Type.GetType(Texts.TypeNameNumber));
                    AttachmentTable.Columns.Add(Texts.ColField1, Type.GetType(Texts.TypeNameString));
                    AttachmentTable.Columns.Add(Texts.ColField2, Type.GetType(Texts.TypeNameString));
                    AttachmentTable.Columns.Add(Texts.ColField3, Type.GetType(Texts.TypeNameString));
                    AttachmentTable.Columns.Add(Texts.ColField4, Type.GetType(Texts.TypeNameString));
                    AttachmentTable.Columns.Add(Texts.ColField5, Type.GetType(Texts.TypeNameString));
                    AttachmentTable.Columns.Add(Texts.ColFileName, Type.GetType(Texts.TypeNameString));
                    AttachmentTable.Columns.Add(Texts.ColSchemaId, Type.GetType(Texts.TypeNameNumber));
                    AttachmentTable.Columns.Add(Texts.ColSchemaData, Type.GetType(Texts.TypeNameBytes));
                    AttachmentTable.Columns.Add(Texts.ColLevel, Type.GetType(Texts.TypeNameString));
                }
                else
                {
                    AttachmentTable.Clear();
                }

                // Every image-table row comes first, followed by every schema row. The merged
                // table keeps that order.
                foreach (DataRow dr in dtsoap.Rows)
                {
                    var newRow = AttachmentTable.NewRow();
                    string sTyp = "";
                    string docTyp = Conversions.ToString(dr[Texts.ColFileName]);
                    // Sets the kind from the file name's ending, checked in order: PDF, then four
                    // image endings, then five movie endings, and the first match wins. EndsWith
                    // here is case-sensitive, so a name whose ending differs in case from the
                    // listed ones, or any unlisted ending, keeps an empty kind.
                    if (docTyp.EndsWith(Texts.ExtPdf))
                    {
                        sTyp = Texts.InfoPdf;
                    }
                    else if (docTyp.EndsWith(Texts.ExtImage1) || docTyp.EndsWith(Texts.ExtImage2) || docTyp.EndsWith(Texts.ExtImage3) || docTyp.EndsWith(Texts.ExtImage4))
                    {
                        sTyp = Texts.InfoImg;
                    }
                    else if (docTyp.EndsWith(Texts.ExtMovie1) || docTyp.EndsWith(Texts.ExtMovie2) || docTyp.EndsWith(Texts.ExtMovie3) || docTyp.EndsWith(Texts.ExtMovie4)
                        || docTyp.EndsWith(Texts.ExtMovie5))
                    {
                        sTyp = Texts.InfoMov;
                    }
                    newRow[Texts.ColKind] = sTyp;
                    newRow[Texts.ColId] = dr[Texts.ColId];
                    newRow[Texts.ColHistoryId] = dr[Texts.ColHistoryId];
                    newRow[Texts.ColDate] = dr[Texts.ColDate];
                    // The registration date, staff and level come from columns whose names differ
                    // in each source (ImageRegDate versus SchemaRegDate, and so on). Both sources
                    // are mapped into the same target columns.
                    newRow[Texts.ColRegDate] = dr[Texts.ImageRegDate];
                    newRow[Texts.ColStaff] = dr[Texts.ImageStaff];
                    newRow[Texts.ColField1] = dr[Texts.ColField1];
                    newRow[Texts.ColField2] = dr[Texts.ColField2];
                    newRow[Texts.ColField3] = dr[Texts.ColField3];
                    newRow[Texts.ColField4] = dr[Texts.ColField4];
                    newRow[Texts.ColField5] = dr[Texts.ColField5];
                    newRow[Texts.ColFileName] = docTyp;
                    // Image rows carry no schema data, so those two columns stay DBNull. Schema
                    // rows do the reverse with the five field columns and the file name.
                    newRow[Texts.ColSchemaId] = DBNull.Value;
                    newRow[Texts.ColSchemaData] = DBNull.Value;
                    // A null level becomes an empty string, so readers of ColLevel never see
                    // DBNull for it.
                    newRow[Texts.ColLevel] = Information.IsDBNull(dr[Texts.ImageLevel]) ? "" : Conversions.ToString(dr[Texts.ImageLevel]);
                    AttachmentTable.Rows.Add(newRow);
                }

                foreach (DataRow dr in dt.Rows)
                {
                    var newRow = AttachmentTable.NewRow();
                    // Schema rows get the kind InfoMemo. GetConsultTypeName also returns InfoMemo
                    // for ConsultTypeEnum.Schema.
                    newRow[Texts.ColKind] = Texts.InfoMemo;
                    newRow[Texts.ColId] = dr[Texts.ColId];
                    newRow[Texts.ColHistoryId] = dr[Texts.ColHistoryId];
                    newRow[Texts.ColDate] = dr[Texts.ColDate];
                    newRow[Texts.ColRegDate] = dr[Texts.SchemaRegDate];
                    newRow[Texts.ColStaff] = dr[Texts.SchemaStaff];
                    newRow[Texts.ColField1] = DBNull.Value;
                    newRow[Texts.ColField2] = DBNull.Value;
                    newRow[Texts.ColField3] = DBNull.Value;
                    newRow[Texts.ColField4] = DBNull.Value;
                    newRow[Texts.ColField5] = DBNull.Value;
                    newRow[Texts.ColFileName] = DBNull.Value;
                    newRow[Texts.ColSchemaId] = dr[Texts.ColSchemaId];
                    newRow[Texts.ColSchemaData] = dr[Texts.ColSchemaData];
                    newRow[Texts.ColLevel] = Information.IsDBNull(dr[Texts.SchemaLevel]) ? "" : Conversions.ToString(dr[Texts.SchemaLevel]);
                    AttachmentTable.Rows.Add(newRow);
                }
            }
            catch (Exception ex)
            {
                // Any failure is dropped without a message. Because Clear has already run, the
                // table then holds only the rows added before the exception.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        private void OptionButton_CheckedChanged(object sender, EventArgs e)
        {
            // CheckedChanged fires both for the button being unchecked and for the one being
            // checked. This test lets the reload run once per switch.
            if (((RadioButton)sender).Checked)
            {
                // The background loader is stopped before the view is cleared, so it does not keep
                // writing into the history view while it is rebuilt.
                StopLoadThread();
                ClearHistoryView();
                ShowHistory(AttachmentList);
            }
        }

        private void StopLoadThread()
        {
            if (LoadThread != null && LoadThread.IsAlive)
            {
                // After Abort, DoEvents lets queued UI messages run, and a 50 ms pause follows
                // before the caller goes on to clear the view. The pause only happens when a
                // thread was actually alive.
                LoadThread.Abort();
                Application.DoEvents();
                MedicalCalcu.Sleep(50L);
            }
        }

        /// <summary>
        /// Maps a consultation type to its display label. Schema and Pdf reuse the same labels that
        /// LoadAttachmentList writes as row kinds. Img, Movie and any type not listed return an
        /// empty string.
        /// </summary>
        private string GetConsultTypeName(ConsultTypeEnum consultType)
        {
            string retValue = "";
            switch (consultType)
            {
                case ConsultTypeEnum.SOAP:
                    {
                        retValue = Texts.InfoSOPADen;
                        break;
                    }

                case ConsultTypeEnum.MedicalMemo:
                    {
                        retValue = Texts.InfoMemoDen;
                        break;
                    }

                case ConsultTypeEnum.Treat:
                    {
                        retValue = Texts.InfoTreatDen;
                        break;
                    }

                case ConsultTypeEnum.BloodExam:
                    {
                        retValue = Texts.InfoBloodDen;
                        break;
                    }

                case ConsultTypeEnum.FilaExam:
                    {
                        retValue = Texts.InfoFilaExamDen;
                        break;
                    }

                case ConsultTypeEnum.NekoExam:
                    {
                        retValue = Texts.InfoNekoExamDen;
                        break;
                    }

                case ConsultTypeEnum.NyoExam:
                    {
                        retValue = Texts.InfoNyoExamDen;
                        break;
                    }

                case ConsultTypeEnum.BenExam:
                    {
                        retValue = Texts.InfoBenExamDen;
                        break;
                    }

                case ConsultTypeEnum.EtcExam:
                    {
                        retValue = Texts.InfoExamDen;
                        break;
                    }

                case ConsultTypeEnum.Vac:
                    {
                        retValue = Texts.InfoVacDen;
                        break;
                    }

                case ConsultTypeEnum.Fila:
                    {
                        retValue = Texts.InfoFilaDen;
                        break;
                    }

                case ConsultTypeEnum.Nomi:
                    {
                        retValue = Texts.InfoNomiDen;
                        break;
                    }

                case ConsultTypeEnum.Kyoken:
                    {
                        retValue = Texts.InfoConsentDen;
                        break;
                    }

                case ConsultTypeEnum.Schema:
                    {
                        retValue = Texts.InfoMemo;
                        break;
                    }

                case ConsultTypeEnum.Pdf:
                    {
                        retValue = Texts.InfoPdf;
                        break;
                    }

            }

            return retValue;
        }

        internal bool CheckRequestState(ConsultTypeEnum consultType, int pK, ref string sWarning)
        {
            // Light and Standard products skip every check and always allow the request. The other
            // product types go through the comparison below.
            switch (MedicalCalcu.GetProductType())
            {
                case Defines.ProductType.Light:
                case Defines.ProductType.Standard:
                    {
                        return true;
                    }

                default:
                    {
                        bool wf = false;
                        try
                        {
                            string checkName = "";
                            // For most types the method collects two things: the cached rows for
                            // pK from the matching in-memory table, and a one-column query of that
                            // type's checkName column for pK. It then compares them after the
                            // switch.
                            var foundRows = default(DataRow[]);
                            var dt = new DataTable();
                            switch (consultType)
                            {
                                case ConsultTypeEnum.SOAP:
                                    {
                                        checkName = Texts.KeySoap;
                                        foundRows = SoapTable.Select(Texts.FilterSoap + Conversions.ToString(pK));
                                        var daCommand = new SqlDataAdapter(new StringBuilder(Texts.SqlSelect).Append(checkName).Append(Texts.SqlFrom).Append(Defines.TBL_SOAP).Append(Texts.WhereSoap).Append(Conversions.ToString(pK)).Append(Texts.SqlEnd).ToString(), Defines.ConnectionString);
                                        daCommand.Fill(dt);
                                        break;
                                    }

                                case ConsultTypeEnum.MedicalMemo:
                                    {
                                        checkName = Texts.KeyMemo;
                                        foundRows = CommentTable.Select(Texts.FilterMemo + Conversions.ToString(pK));
                                        string sql = Texts.SqlSelect + checkName + Texts.SqlFrom + Defines.TBL_COMMENT + Texts.WhereMemo + Conversions.ToString(pK) + Texts.SqlEnd;
                                        var daCommand = new SqlDataAdapter(sql, Defines.ConnectionString);
                                        daCommand.Fill(dt);
                                        break;
                                    }

                                case ConsultTypeEnum.Treat:
                                    {
                                        checkName = Texts.KeyTreat;
                                        foundRows = TreatTable.Select(Texts.FilterTreat + Conversions.ToString(pK));
                                        var daCommand = new SqlDataAdapter(new StringBuilder(Texts.SqlSelect).Append(checkName).Append(Texts.SqlFrom).Append(Defines.TBL_TREAT).Append(Texts.WhereTreat).Append(Conversions.ToString(pK)).Append(Texts.SqlEnd).ToString(), Defines.ConnectionString);
                                        daCommand.Fill(dt);
                                        break;
                                    }

                                case ConsultTypeEnum.BloodExam:
                                    {
                                        checkName = Texts.KeyBloodExam;
                                        foundRows = BloodExamTable.Select(Texts.FilterBloodExam + Conversions.ToString(pK));
                                        var daCommand = new SqlDataAdapter(new StringBuilder(Texts.SqlSelect).Append(checkName).Append(Texts.SqlFrom).Append(Defines.TBL_BLOOD_EXAM).Append(Texts.WhereBloodExam).Append(Conversions.ToString(pK)).Append(Texts.SqlEnd).ToString(), Defines.ConnectionString);
                                        daCommand.Fill(dt);
                                        break;
                                    }

                                case ConsultTypeEnum.FilaExam:
                                    {
                                        checkName = Texts.KeyFilaExam;
                                        foundRows = FilaExamTable.Select(Texts.FilterFilaExam + Conversions.ToString(pK));
                                        var daCommand = new SqlDataAdapter(new StringBuilder(Texts.SqlSelect).Append(checkName).Append(Texts.SqlFrom).Append(Defines.TBL_FILA_EXAM).Append(Texts.WhereFilaExam).Append(Conversions.ToString(pK)).Append(Texts.SqlEnd).ToString(), Defines.ConnectionString);
                                        daCommand.Fill(dt);
                                        break;
                                    }

                                case ConsultTypeEnum.NekoExam:
                                    {
                                        checkName = Texts.KeyNekoExam;
                                        foundRows = NekoExamTable.Select(Texts.FilterNekoExam + Conversions.ToString(pK));
                                        var daCommand = new SqlDataAdapter(new StringBuilder(Texts.SqlSelect).Append(checkName).Append(Texts.SqlFrom).Append(Defines.TBL_NEKO_EXAM).Append(Texts.WhereNekoExam).Append(Conversions.ToString(pK)).Append(Texts.SqlEnd).ToString(), Defines.ConnectionString);
                                        daCommand.Fill(dt);
                                        break;
                                    }

                                case ConsultTypeEnum.NyoExam:
                                    {
                                        checkName = Texts.KeyNyoExam;
                                        foundRows = NyoExamTable.Select(Texts.FilterNyoExam + Conversions.ToString(pK));
                                        var daCommand = new SqlDataAdapter(new StringBuilder(Texts.SqlSelect).Append(checkName).Append(Texts.SqlFrom).Append(Defines.TBL_NYO_EXAM).Append(Texts.WhereNyoExam).Append(Conversions.ToString(pK)).Append(Texts.SqlEnd).ToString(), Defines.ConnectionString);
                                        daCommand.Fill(dt);
                                        break;
                                    }

                                case ConsultTypeEnum.BenExam:
                                    {
                                        checkName = Texts.KeyBenExam;
                                        foundRows = BenExamTable.Select(Texts.FilterBenExam + Conversions.ToString(pK));
                                        var daCommand = new SqlDataAdapter(new StringBuilder(Texts.SqlSelect).Append(checkName).Append(Texts.SqlFrom).Append(Defines.TBL_BEN_EXAM).Append(Texts.WhereBenExam).Append(Conversions.ToString(pK)).Append(Texts.SqlEnd).ToString(), Defines.ConnectionString);
                                        daCommand.Fill(dt);
                                        break;
                                    }

                                case ConsultTypeEnum.EtcExam:
                                    {
                                        checkName = Texts.KeyEtcExam;
                                        foundRows = EtcExamTable.Select(Texts.FilterEtcExam + Conversions.ToString(pK));
                                        var daCommand = new SqlDataAdapter(new StringBuilder(Texts.SqlSelect).Append(checkName).Append(Texts.SqlFrom).Append(Defines.TBL_ETC_EXAM).Append(Texts.WhereEtcExam).Append(Conversions.ToString(pK)).Append(Texts.SqlEnd).ToString(), Defines.ConnectionString);
                                        daCommand.Fill(dt);
                                        break;
                                    }

                                case ConsultTypeEnum.Vac:
                                    {
                                        checkName = Texts.KeyVaccine;
                                        foundRows = VaccineTable.Select(Texts.FilterVaccine + Conversions.ToString(pK));
                                        var daCommand = new SqlDataAdapter(new StringBuilder(Texts.SqlSelect).Append(checkName).Append(Texts.SqlFrom).Append(Defines.TBL_VACCINE).Append(Texts.WhereVaccine).Append(Conversions.ToString(pK)).Append(Texts.SqlEnd).ToString(), Defines.ConnectionString);
                                        daCommand.Fill(dt);
                                        break;
                                    }

                                case ConsultTypeEnum.Fila:
                                    {
                                        checkName = Texts.KeyFilaria;
                                        foundRows = FilariaTable.Select(Texts.FilterFilaria + Conversions.ToString(pK));
                                        var daCommand = new SqlDataAdapter(new StringBuilder(Texts.SqlSelect).Append(checkName).Append(Texts.SqlFrom).Append(Defines.TBL_FILARIA).Append(Texts.WhereFilaria).Append(Conversions.ToString(pK)).Append(Texts.SqlEnd).ToString(), Defines.ConnectionString);
                                        daCommand.Fill(dt);
                                        break;
                                    }

                                case ConsultTypeEnum.Nomi:
                                    {
                                        checkName = Texts.KeyNomi;
                                        foundRows = NomiTable.Select(Texts.FilterNomi + Conversions.ToString(pK));
                                        var daCommand = new SqlDataAdapter(new StringBuilder(Texts.SqlSelect).Append(checkName).Append(Texts.SqlFrom).Append(Defines.TBL_NOMI).Append(Texts.WhereNomi).Append(Conversions.ToString(pK)).Append(Texts.SqlEnd).ToString(), Defines.ConnectionString);
                                        daCommand.Fill(dt);
                                        break;
                                    }

                                case ConsultTypeEnum.Kyoken:
                                    {
                                        checkName = Texts.KeyKyoken;
                                        foundRows = KyokenTable.Select(Texts.FilterKyoken + Conversions.ToString(pK));
                                        var daCommand = new SqlDataAdapter(new StringBuilder(Texts.SqlSelect).Append(checkName).Append(Texts.SqlFrom).Append(Defines.TBL_KYOKEN).Append(Texts.WhereKyoken).Append(Conversions.ToString(pK)).Append(Texts.SqlEnd).ToString(), Defines.ConnectionString);
                                        daCommand.Fill(dt);
                                        break;
                                    }

                                case ConsultTypeEnum.Schema:
                                    {
                                        // Schema, Pdf, Img and Movie do no comparison. Their
                                        // result and any warning come straight from
                                        // RequestCountLimit.
                                        return RequestCountLimit(ConsultTypeEnum.Schema, pK, ref sWarning);
                                    }

                                case ConsultTypeEnum.Pdf:
                                    {
                                        return RequestCountLimit(ConsultTypeEnum.Pdf, pK, ref sWarning);
                                    }

                                case ConsultTypeEnum.Img:
                                    {
                                        return RequestCountLimit(ConsultTypeEnum.Img, pK, ref sWarning);
                                    }

                                case ConsultTypeEnum.Movie:
                                    {
                                        return RequestCountLimit(ConsultTypeEnum.Movie, pK, ref sWarning);
                                    }
                            }

                            // A type that matches no case leaves dt empty, so it falls through to
                            // the "not requested" warning and false. This also happens when the
                            // database has no row for pK.
                            if (dt.Rows.Count > 0)
                            {
                                // The database has a row but the in-memory table has none for pK.
                                // This returns false with the "has requested" warning.
                                if (foundRows != null && foundRows.Length > 0)
                                {
                                    // A null database value counts as an empty string. The
                                    // comparison is case-sensitive. An empty database value, or
                                    // one equal to the cached value, allows the request. For
                                    // example, cached "A" with database "A" or empty gives true,
                                    // while cached "A" with database "B" gives false and a
                                    // warning.
                                    string xFrom = Conversions.ToString(foundRows[0][checkName]);
                                    string xTo = Information.IsDBNull(dt.Rows[0][checkName]) ? "" : Conversions.ToString(dt.Rows[0][checkName]);
                                    if (Operators.CompareString(xTo, "", false) == 0 || Operators.CompareString(xFrom, xTo, false) == 0)
                                    {
                                        // sWarning is written only on the false paths. On true it
                                        // keeps whatever the caller passed in.
                                        wf = true;
                                    }
                                    else
                                    {
                                        wf = false;
                                        sWarning = GetConsultTypeName(consultType) + Texts.InfoHasRequested;
                                    }
                                }
                                else
                                {
                                    wf = false;
                                    sWarning = GetConsultTypeName(consultType) + Texts.InfoHasRequested;
                                }
                            }
                            else
                            {
                                wf = false;
                                sWarning = GetConsultTypeName(consultType) + Texts.InfoHasNotRequested;
                            }
                        }
                        catch (Exception ex)
                        {
                            ProjectData.SetProjectError(ex);
                            // Any error during the lookup or query shows a message and makes the
                            // check fail (false) rather than pass.
                            MessageBox.Show(Texts.EXERR7124 + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                            wf = false;
                            ProjectData.ClearProjectError();
                        }

                        return wf;
                    }
            }
        }

        /// <summary>
        /// The sub tables load first, then the consultation tables. SetupHistoryGrid runs only
        /// after both loads.
        /// </summary>
        private void LoadTables()
        {
            LoadSubTables();
            LoadConsultTables();
            SetupHistoryGrid();
        }

        private void LoadSubTables()
        {
            // Each call replaces the three tables with new empty ones before querying. If a query
            // fails, the tables that have not loaded yet stay empty rather than keeping earlier
            // data.
            BasicInfoTable = new DataTable();
            InquiryTable = new DataTable();
            nag = new DataTable();
            try
            {
                using (var cn = new SqlConnection(Defines.ConnectionString))
                {
                    cn.Open();
                    // One connection and one command serve all three queries, with only
                    // CommandText changing. Each DataTable.Load reads its reader to the end before
                    // the next ExecuteReader runs on the same connection.
                    var aCmd = cn.CreateCommand();
                    aCmd.CommandText = new StringBuilder(Texts.SqlSelectAllFrom).Append(Defines.TBL_SUB_A).Append(Texts.SqlWhereId).Append(Conversions.ToString(CurrentKarte.Id)).Append(Texts.SqlEnd).ToString();
                    BasicInfoTable.Load(aCmd.ExecuteReader());

                    aCmd.CommandText = new StringBuilder(Texts.SqlSelectAllFrom).Append(Defines.TBL_SUB_B).Append(Texts.SqlWhereId).Append(Conversions.ToString(CurrentKarte.Id)).Append(Texts.SqlEnd).ToString();
                    InquiryTable.Load(aCmd.ExecuteReader());

                    aCmd.CommandText = new StringBuilder(Texts.SqlSelectAllFrom).Append(Defines.TBL_SUB_C).Append(Texts.SqlWhereId).Append(Conversions.ToString(CurrentKarte.Id)).Append(Texts.SqlEnd).ToString();
                    nag.Load(aCmd.ExecuteReader());
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                // A load error is shown to the user, but LoadTables still goes on to the
                // consultation tables and grid setup with whatever was loaded.
                MessageBox.Show(Texts.MsgLoadError + ex.Message, Texts.TitleError, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }
        }
    }
}
