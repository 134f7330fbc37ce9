/*
 * Holds the consult-history form's item actions: filling a note template from a data row, hooking
 * clicks in the embedded browser page, routing history links to per-category actions, loading
 * per-category DataTables, and adding or deleting exam and SOAP records. A clicked link reaches a
 * Handle…Link method with a link type and history index, and that method picks the certificate,
 * label, edit or delete action for its category. The Load… methods run on a SqlCommand the caller
 * supplies and replace the form's table fields (SoapTable, BloodExamTable and the rest), each
 * sorted by the same column. Delete and edit actions then read those fields, so a Load call has to
 * run first. After a change, ShowConsultDay redraws the day.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using w;

namespace EvviZo
{
    public partial class FormConsultHistory : Form
    {
        /// <summary>
        /// Builds a note by replacing five placeholder tokens in Comment with MaxLen and with
        /// doctor, staff and date text taken from dr. Any of the four text values that ends up
        /// empty is replaced by one shared fallback string first, so no placeholder is ever
        /// replaced with an empty string.
        /// </summary>
        private string FillNoteTemplate(DataRow dr, string Comment, int MaxLen)
        {
            string Adoctor = Conversions.ToString(dr[global::g.kk.ahbq()]);
            string Vdoctor = "";

            // The field is split on one separator, and only a result with exactly two parts gives
            // a value. Blank, one-part or three-part input leaves Vdoctor empty, so it later gets
            // the fallback.
            string[] tmpVe = Strings.Split(Conversions.ToString(dr[global::g.kk.ahcf()]), global::g.kk.zae());
            if (tmpVe.Length == 2)
            {
                // Both parts equal to the same marker string means neither side is set. This uses
                // a non-short-circuit `&`, but both operands are only comparisons, so they cannot
                // fail.
                if (Operators.CompareString(tmpVe[0], global::g.kk.ylh(), false) == 0 & Operators.CompareString(tmpVe[1], global::g.kk.ylh(), false) == 0)
                {
                    Vdoctor = "";
                }
                else
                {
                    // When only the first part equals the marker, the second part is used with one
                    // suffix. Otherwise the first part is used with a different suffix, and the
                    // second part is dropped even when it is also set. Example: parts "A" and "B",
                    // neither equal to the marker, gives "A" plus the second suffix.
                    Vdoctor = Operators.CompareString(tmpVe[0], global::g.kk.ylh(), false) == 0 ? tmpVe[1] + global::g.kk.ahch() : tmpVe[0] + global::g.kk.ahcg();
                }
            }
            else
            {
                Vdoctor = "";
            }

            // The two name columns are always joined with the separator, so a row with both
            // columns empty gives exactly the separator. The check further down relies on this.
            string StaffName = Conversions.ToString(dr[global::g.kk.ahcc()]) + global::g.kk.xtr() + Conversions.ToString(dr[global::g.kk.ahbt()]);
            string LastDate = Conversions.ToString(dr[global::g.kk.ahbr()]);
            string Termed = Conversions.ToString(dr[global::g.kk.ahbs()]);

            // A limit of -1 means the split is not capped. Only results with exactly two parts
            // have their second part kept.
            string[] tmpYMD = Strings.Split(LastDate, global::g.kk.ypl(), -1, CompareMethod.Binary);
            if (tmpYMD.Length == 2)
            {
                // With an empty second half, the separator is left out and Termed is appended to
                // the first half. For example, "X" and "" gives "X" + Termed.
                if (Operators.CompareString(tmpYMD[1], "", false) == 0)
                {
                    LastDate = tmpYMD[0] + Termed;
                }
                else if (Operators.CompareString(tmpYMD[0], "", false) == 0)
                {
                    LastDate = tmpYMD[1] + Termed;
                }
                else
                {
                    // With both halves present, they are re-joined with a different joiner string,
                    // then Termed is appended.
                    LastDate = tmpYMD[0] + global::g.kk.ypm() + tmpYMD[1] + Termed;
                }
            }
            else
            {
                // Strings.Split returns a single empty element for empty input, so index 0 always
                // exists here. With three or more parts, everything after the first is dropped.
                LastDate = tmpYMD[0] + Termed;
            }

            if (Operators.CompareString(Adoctor, "", false) == 0)
            {
                Adoctor = global::g.kk.anrb();
            }

            if (Operators.CompareString(Vdoctor, "", false) == 0)
            {
                Vdoctor = global::g.kk.anrb();
            }

            // Matching the bare separator means both name columns were empty.
            if (Operators.CompareString(StaffName, global::g.kk.xtr(), false) == 0)
            {
                StaffName = global::g.kk.anrb();
            }

            // LastDate can only be empty here when both date parts and Termed were all empty.
            if (Operators.CompareString(LastDate, "", false) == 0)
            {
                LastDate = global::g.kk.anrb();
            }

            // The replacements run in this order over the whole string. A substituted value that
            // happens to contain a later placeholder token would also be replaced by the later
            // steps.
            Comment = Comment.Replace(global::g.kk.anrc(), Conversions.ToString(MaxLen));
            Comment = Comment.Replace(global::g.kk.anrd(), Adoctor);
            Comment = Comment.Replace(global::g.kk.anre(), Vdoctor);
            Comment = Comment.Replace(global::g.kk.anrf(), StaffName);
            Comment = Comment.Replace(global::g.kk.anrg(), LastDate);
            return Comment;
        }

        /// <summary>
        /// Runs each time the browser finishes loading a document. It attaches HeadingLink_Click to
        /// every element that has one tag name and appends extra style text to the body.
        /// </summary>
        private void WebBrowser1_DocumentCompleted(object sender, WebBrowserDocumentCompletedEventArgs args)
        {
            WebBrowser browser = (WebBrowser)sender;
            string tag_name = global::g.kk.anqz();
            HtmlElementCollection elements = browser.Document.GetElementsByTagName(tag_name);
            foreach (HtmlElement element in elements)
            {
                // Removing the handler before adding it means a repeated DocumentCompleted for the
                // same elements leaves exactly one subscription, not a stacked one that would fire
                // the click action several times.
                element.Click -= HeadingLink_Click;
                element.Click += HeadingLink_Click;
            }

            HtmlElement body = browser.Document.Body;
            // Appended, not assigned, so any style the page already set on the body is kept. If
            // Style is null, the concatenation gives just the added text.
            body.Style = body.Style + global::g.kk.anra();
        }

        /// <summary>
        /// Maps a link type to a blood exam action for the history record hakenIndex. A null type
        /// becomes "" and, like any unknown type, falls through with no action. Only the edit
        /// action also receives miruTermed.
        /// </summary>
        private void HandleBloodExamLink(string type, int hakenIndex, string miruTermed)
        {
            switch (type ?? "")
            {
                // Guard clauses compare against the link-name fields at run time and are tried
                // from top to bottom, so the first equal name wins.
                case var @case when @case == CertificateLink:
                    {
                        OpenBloodExamCertificateSetting(hakenIndex);
                        break;
                    }

                case var case1 when case1 == LabelLink:
                    {
                        PrintBloodExamLabel(hakenIndex);
                        break;
                    }

                case var case2 when case2 == EditLink:
                    {
                        EditBloodExam(hakenIndex, miruTermed);
                        break;
                    }

                case var case3 when case3 == DeleteLink:
                    {
                        DeleteBloodExam(hakenIndex);
                        break;
                    }
            }
        }

        /// <summary>
        /// Filaria exam version of the link routing. Labels go through the shared PrintLabel with
        /// the FilaExam category, and an unknown type does nothing.
        /// </summary>
        private void HandleFilaExamLink(string type, int hakenIndex)
        {
            switch (type ?? "")
            {
                case var @case when @case == CertificateLink:
                    {
                        OpenFilaExamCertificateSetting(hakenIndex);
                        break;
                    }

                case var case1 when case1 == LabelLink:
                    {
                        PrintLabel(ConsultTypeEnum.FilaExam, hakenIndex);
                        break;
                    }

                case var case2 when case2 == EditLink:
                    {
                        EditFilaExam(hakenIndex);
                        break;
                    }

                case var case3 when case3 == DeleteLink:
                    {
                        DeleteFilaExam(hakenIndex);
                        break;
                    }
            }
        }

        /// <summary>
        /// Routes the four link types for the NekoExam category. Labels go through PrintLabel with
        /// ConsultTypeEnum.NekoExam.
        /// </summary>
        private void HandleNekoExamLink(string type, int hakenIndex)
        {
            switch (type ?? "")
            {
                case var @case when @case == CertificateLink:
                    {
                        OpenNekoExamCertificateSetting(hakenIndex);
                        break;
                    }

                case var case1 when case1 == LabelLink:
                    {
                        PrintLabel(ConsultTypeEnum.NekoExam, hakenIndex);
                        break;
                    }

                case var case2 when case2 == EditLink:
                    {
                        EditNekoExam(hakenIndex);
                        break;
                    }

                case var case3 when case3 == DeleteLink:
                    {
                        DeleteNekoExam(hakenIndex);
                        break;
                    }
            }
        }

        /// <summary>
        /// Routes the four link types for the NyoExam category. Labels go through PrintLabel with
        /// ConsultTypeEnum.NyoExam.
        /// </summary>
        private void HandleNyoExamLink(string type, int hakenIndex)
        {
            switch (type ?? "")
            {
                case var @case when @case == CertificateLink:
                    {
                        OpenNyoExamCertificateSetting(hakenIndex);
                        break;
                    }

                case var case1 when case1 == LabelLink:
                    {
                        PrintLabel(ConsultTypeEnum.NyoExam, hakenIndex);
                        break;
                    }

                case var case2 when case2 == EditLink:
                    {
                        EditNyoExam(hakenIndex);
                        break;
                    }

                case var case3 when case3 == DeleteLink:
                    {
                        DeleteNyoExam(hakenIndex);
                        break;
                    }
            }
        }

        /// <summary>
        /// Routes the four link types for the BenExam category. Labels go through PrintLabel with
        /// ConsultTypeEnum.BenExam.
        /// </summary>
        private void HandleBenExamLink(string type, int hakenIndex)
        {
            switch (type ?? "")
            {
                case var @case when @case == CertificateLink:
                    {
                        OpenBenExamCertificateSetting(hakenIndex);
                        break;
                    }

                case var case1 when case1 == LabelLink:
                    {
                        PrintLabel(ConsultTypeEnum.BenExam, hakenIndex);
                        break;
                    }

                case var case2 when case2 == EditLink:
                    {
                        EditBenExam(hakenIndex);
                        break;
                    }

                case var case3 when case3 == DeleteLink:
                    {
                        DeleteBenExam(hakenIndex);
                        break;
                    }
            }
        }

        /// <summary>
        /// Only the edit link type is handled here, and it passes hakenIndex to wo. Every other
        /// type, including null, does nothing.
        /// </summary>
        private void z(string type, int hakenIndex)
        {
            switch (type ?? "")
            {
                case var @case when @case == EditLink:
                    {
                        wo(hakenIndex);
                        break;
                    }
            }
        }

        /// <summary>
        /// Routes the Vac category's links. The label case uses PrintLabel with
        /// ConsultTypeEnum.Vac, and each of the other three types calls the method named in its
        /// case.
        /// </summary>
        private void HandleVaccineLink(string type, int hakenIndex)
        {
            switch (type ?? "")
            {
                case var @case when @case == CertificateLink:
                    {
                        vaccineCertificateSettingToolStripMenuItem1(hakenIndex);
                        break;
                    }

                case var case1 when case1 == LabelLink:
                    {
                        PrintLabel(ConsultTypeEnum.Vac, hakenIndex);
                        break;
                    }

                case var case2 when case2 == EditLink:
                    {
                        exportConsultCertificate(hakenIndex);
                        break;
                    }

                case var case3 when case3 == DeleteLink:
                    {
                        exportMemo_VaccineV2(hakenIndex);
                        break;
                    }
            }
        }

        /// <summary>
        /// Routes the Fila category's links. The label case uses PrintLabel with
        /// ConsultTypeEnum.Fila.
        /// </summary>
        private void HandleFilariaLink(string type, int hakenIndex)
        {
            switch (type ?? "")
            {
                case var @case when @case == CertificateLink:
                    {
                        filariaCertificateSettingToolStripMenuItem(hakenIndex);
                        break;
                    }

                case var case1 when case1 == LabelLink:
                    {
                        PrintLabel(ConsultTypeEnum.Fila, hakenIndex);
                        break;
                    }

                case var case2 when case2 == EditLink:
                    {
                        exportConsultCertificateFilaria(hakenIndex);
                        break;
                    }

                case var case3 when case3 == DeleteLink:
                    {
                        exportMemoFilaria(hakenIndex);
                        break;
                    }
            }
        }

        /// <summary>
        /// Has no certificate case, so a certificate link for this category does nothing. Label,
        /// edit and delete are handled.
        /// </summary>
        private void HandleNomiLink(string type, int hakenIndex)
        {
            switch (type ?? "")
            {
                case var @case when @case == LabelLink:
                    {
                        PrintLabel(ConsultTypeEnum.Nomi, hakenIndex);
                        break;
                    }

                case var case1 when case1 == EditLink:
                    {
                        exportConsultCertificateNomi(hakenIndex);
                        break;
                    }

                case var case2 when case2 == DeleteLink:
                    {
                        exportMemoNomi(hakenIndex);
                        break;
                    }
            }
        }

        /// <summary>
        /// Routes the Kyoken category's links. The label case uses PrintLabel with
        /// ConsultTypeEnum.Kyoken.
        /// </summary>
        private void HandleKyokenLink(string type, int hakenIndex)
        {
            switch (type ?? "")
            {
                case var @case when @case == CertificateLink:
                    {
                        vaccineCertificateSettingToolStripMenuItem2(hakenIndex);
                        break;
                    }

                case var case1 when case1 == LabelLink:
                    {
                        PrintLabel(ConsultTypeEnum.Kyoken, hakenIndex);
                        break;
                    }

                case var case2 when case2 == EditLink:
                    {
                        exportConsultCertificateKyoken(hakenIndex);
                        break;
                    }

                case var case3 when case3 == DeleteLink:
                    {
                        exportMemoKyoken(hakenIndex);
                        break;
                    }
            }
        }

        /// <summary>
        /// Loads the SOAP rows for the history numbers in haken_no_array into SoapTable, sorted by
        /// one column. With an empty list it returns before touching SoapTable, so rows from any
        /// earlier load stay in place.
        /// </summary>
        private void LoadSoapTable(SqlCommand sql_cmd, List<int> haken_no_array)
        {
            // リストが0件の場合は処理しない。
            if (haken_no_array.Count == 0)
                return;
            // Any failure, including in ExecuteReader, is rethrown as a plain Exception carrying
            // only the original message. The caller must catch it.
            try
            {
                var sb = new StringBuilder();

                sb.Append(global::g.kk.ypv() + global::w.ac.B + global::g.kk.anpb());
                sb.Append(global::g.kk.you() + global::w.ac.TBL_CONSULT_HISTORY + global::g.kk.yov());
                sb.Append(global::g.kk.anpc());
                sb.Append(global::g.kk.anpd());
                // The numbers are written as a list with a separator before each one except the
                // first. For example, [3, 7, 9] becomes "3", separator, "7", separator, "9". The
                // checked arithmetic throws OverflowException instead of wrapping.
                int cnt = checked(haken_no_array.Count - 1);
                int i = 0;
                for (i = 0; i <= cnt; i = checked(i + 1))
                {
                    sb.Append((i != 0 ? global::g.kk.zae() : "") + Conversions.ToString(haken_no_array[i]));
                }

                // The fixed query text opened above is closed after the number list.
                sb.Append(global::g.kk.ytg());

                // 検索実行
                sql_cmd.CommandText = sb.ToString();
                // The reader's rows go into a work table first. Clone copies only its columns, and
                // the sorted rows are then imported one by one, so SoapTable holds the same data
                // in sorted order.
                var dt_work = new DataTable();
                dt_work.Load(sql_cmd.ExecuteReader());
                SoapTable = dt_work.Clone();
                // A null filter selects every row. The second argument is the sort column used by
                // every loader in this file.
                DataRow[] dr_arr = dt_work.Select(null, global::g.kk.ahbi());
                int i1 = 0;
                for (i1 = 0; i1 < dr_arr.Length; i1 = checked(i1 + 1))
                {
                    DataRow dr = dr_arr[i1];
                    SoapTable.ImportRow(dr);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
        }

        /// <summary>
        /// SOAP entries support only edit and delete. Certificate and label links do nothing here.
        /// </summary>
        private void HandleSoapLink(string type, int hakenIndex)
        {
            switch (type ?? "")
            {
                case var @case when @case == EditLink:
                    {
                        EditSoap(hakenIndex);
                        break;
                    }

                case var case1 when case1 == DeleteLink:
                    {
                        DeleteSoap(hakenIndex);
                        break;
                    }
            }
        }

        /// <summary>
        /// Deletes the SOAP history record hakenIndex, after a license check and a Yes/No
        /// confirmation, then redraws that consult day.
        /// </summary>
        private void DeleteSoap(int hakenIndex)
        {
            // If the license check fails, the method returns before any prompt or database work.
            var rcd = global::w.EtcFunction.CheckLicense(true);
            if (Conversions.ToBoolean(!rcd))
                return;
            // Button2, which is No, is the default, so pressing Enter does not delete.
            if (MessageBox.Show(global::g.kk.anow(), global::g.kk.aghz(),
                MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk,
                MessageBoxDefaultButton.Button2) == DialogResult.Yes)
            {
                // Finds the record in the SoapTable loaded earlier by LoadSoapTable. If no row
                // matches, nothing is deleted and no message is shown.
                DataRow[] dr_arr = SoapTable.Select(global::g.kk.anox() + Conversions.ToString(hakenIndex));
                if (dr_arr.Length > 0)
                {
                    DataRow dr = dr_arr[0];
                    // トランザクションを作成する
                    try
                    {
                        // Both deletes share one transaction and are committed together. If an
                        // error occurs before Commit, the using block closes the connection, which
                        // rolls back the open transaction, so neither delete is kept.
                        using (SqlConnection sql_con = new SqlConnection(global::w.ac.ConnectionString1))
                        {
                            sql_con.Open();
                            SqlCommand sql_cmd = sql_con.CreateCommand();
                            sql_cmd.Transaction = sql_con.BeginTransaction();
                            // Inside checked, a converted value that overflows throws. The catch
                            // below reports that as a normal failure.
                            checked
                            {
                                // 問診票のアポイント内容を削除する
                                int apoint_no = Microsoft.VisualBasic.CompilerServices.Versioned.IsNumeric(dr[global::g.kk.ankh()]) ? Conversions.ToInteger(dr[global::g.kk.ankh()]) : -1;
                                // A non-numeric value in the row's column becomes -1, and then the
                                // first delete is skipped. Only the second delete runs.
                                if (apoint_no != -1)
                                {
                                    sql_cmd.CommandText = global::g.kk.yyl() + global::w.ac.O + global::g.kk.angq() + Conversions.ToString(apoint_no) + global::g.kk.yqa();
                                    sql_cmd.ExecuteNonQuery();
                                }

                                // 問診情報の削除
                                sql_cmd.CommandText = global::g.kk.yyl() + global::w.ac.B + global::g.kk.anfw() + Conversions.ToString(hakenIndex) + global::g.kk.yqa();
                                sql_cmd.ExecuteNonQuery();
                                sql_cmd.Transaction.Commit();
                            }
                        }

                        // The notice and the refresh run only after a successful commit. The
                        // refresh uses a value from the row fetched before the delete, since the
                        // record no longer exists in the database.
                        global::w.EtcFunction.ShowNotice(global::g.kk.anoy(), global::EvviZo.My.MyProject.Forms.MDIParentStart);

                        // データ取得
                        ShowConsultDay(CurrentKarte.w, Conversions.ToString(dr[global::g.kk.ahbi()]));
                    }
                    catch (Exception ex)
                    {
                        // Errors are shown to the user and the VB error state is cleared, so no
                        // exception leaves this method.
                        ProjectData.SetProjectError(ex);
                        Exception ex2 = ex;
                        MessageBox.Show(global::g.kk.anmd() + ex2.Message, global::g.kk.aaca(),
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                        ProjectData.ClearProjectError();
                    }
                }
                // キャンセルで抜ける
            }
        }

        /// <summary>
        /// Works like LoadSoapTable but for ConsultSummaryTable. An empty list leaves the table
        /// unchanged, and errors are rethrown with only their message.
        /// </summary>
        private void LoadConsultSummaryTable(SqlCommand sql_cmd, List<int> haken_no_array)
        {
            // リストが0件の場合は処理しない。
            if (haken_no_array.Count == 0)
                return;
            try
            {
                var sb = new StringBuilder();

                sb.Append(global::g.kk.ypv() + global::w.ac.U + global::g.kk.anos());
                sb.Append(global::g.kk.you() + global::w.ac.TBL_CONSULT_HISTORY + global::g.kk.yov());
                sb.Append(global::g.kk.anot());
                sb.Append(global::g.kk.anou());
                // Builds the separator-joined number list the same way as the SOAP loader, with no
                // separator before the first number.
                int cnt = checked(haken_no_array.Count - 1);
                int i = 0;
                for (i = 0; i <= cnt; i = checked(i + 1))
                {
                    sb.Append((i != 0 ? global::g.kk.zae() : "") + Conversions.ToString(haken_no_array[i]));
                }

                sb.Append(global::g.kk.ytg());

                // 検索実行
                sql_cmd.CommandText = sb.ToString();
                var dt_work = new DataTable();
                dt_work.Load(sql_cmd.ExecuteReader());
                // ConsultSummaryTable gets the work table's columns, then the rows in sorted
                // order.
                ConsultSummaryTable = dt_work.Clone();
                DataRow[] dr_arr = dt_work.Select(null, global::g.kk.ahbi());
                int i1 = 0;
                for (i1 = 0; i1 < dr_arr.Length; i1 = checked(i1 + 1))
                {
                    DataRow dr = dr_arr[i1];
                    ConsultSummaryTable.ImportRow(dr);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
        }

        /// <summary>
        /// Handles only the edit link type, passing hakenIndex to wu. Any other type does nothing.
        /// </summary>
        private void __n6b86b273ff34fce19d6b804e(string type, int hakenIndex)
        {
            switch (type ?? "")
            {
                case var @case when @case == EditLink:
                    {
                        wu(hakenIndex);
                        break;
                    }
            }
        }

        /// <summary>
        /// コメント情報取得
        /// </summary>
        /// <param name="sql_cmd"></param>
        private void LoadCommentTable(SqlCommand sql_cmd)
        {
            // Unlike the list-based loaders, this one has no early return, so a successful query
            // always replaces CommentTable. The query text is built from two table names and
            // CurrentKarte.w.
            try
            {
                sql_cmd.CommandText = global::g.kk.ypv() + global::w.ac.TBL_COMMENT + global::g.kk.anoh() + global::w.ac.TBL_CONSULT_HISTORY + global::g.kk.anoi() + Conversions.ToString(CurrentKarte.w) + global::g.kk.yqa();
                var dt_work = new DataTable();
                dt_work.Load(sql_cmd.ExecuteReader());
                // Schema-only copy, then the rows are imported in sort order.
                CommentTable = dt_work.Clone();
                DataRow[] dr_arr = dt_work.Select(null, global::g.kk.ahbi());
                int i = 0;
                for (i = 0; i < dr_arr.Length; i = checked(i + 1))
                {
                    DataRow dr = dr_arr[i];
                    CommentTable.ImportRow(dr);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
        }

        /// <summary>
        /// Comments support only edit and delete.
        /// </summary>
        private void HandleCommentLink(string type, int hakenIndex)
        {
            switch (type ?? "")
            {
                case var @case when @case == EditLink:
                    {
                        EditComment(hakenIndex);
                        break;
                    }

                case var case1 when case1 == DeleteLink:
                    {
                        DeleteComment(hakenIndex);
                        break;
                    }
            }
        }

        /// <summary>
        /// Adds a blood exam for the consult day haqrdno. If EnsureConsultHistory returns false,
        /// nothing is opened.
        /// </summary>
        private void AddBloodExam(string haqrdno)
        {
            if (!EnsureConsultHistory(haqrdno))
                return;
            var sm_kensa = new DialogKensaAddEdit(haqrdno, CurrentKarte);
            // The FormClosing handler is attached before ShowDialog, so it runs while the modal
            // dialog closes.
            sm_kensa.FormClosing += frm_kensa_addedit_FormClosing;
            sm_kensa.ShowDialog(this);
            // The flag is read after ShowDialog returns, and the day is redrawn only when the
            // dialog reports a registration.
            if (sm_kensa.is_registered)
            {
                ShowConsultDay(CurrentKarte.w, haqrdno);
            }
        }

        /// <summary>
        /// Allows one filaria exam per day. If one already exists, an info message is shown and the
        /// day is redrawn instead of opening the add dialog.
        /// </summary>
        private void AddFilaExam(string haqrdno)
        {
            bool exists_data = HasFilaExamOn(haqrdno);
            if (exists_data)
            {
                MessageBox.Show(global::g.kk.annw(), global::g.kk.annx(),
                    MessageBoxButtons.OK, MessageBoxIcon.Information);
                ShowConsultDay(CurrentKarte.w, haqrdno);
            }
            else if (EnsureConsultHistory(haqrdno))
            {
                // The using block disposes the dialog after its m_is_regist flag has been read.
                using (var frm_filariaexamadd = new DialogFilariaExamAdd(CurrentKarte.w, haqrdno))
                {
                    frm_filariaexamadd.FormClosing += FilariaExamAdd_FormClosing;
                    frm_filariaexamadd.ShowDialog();
                    if (frm_filariaexamadd.m_is_regist)
                    {
                        ShowConsultDay(CurrentKarte.w, haqrdno);
                    }
                }
            }
        }

        /// <summary>
        /// Same one-per-day rule as AddFilaExam, for the NekoExam category. An existing record
        /// shows a message and a redraw, with no dialog.
        /// </summary>
        private void AddNekoExam(string haqrdno)
        {
            bool exists_data = HasNekoExamOn(haqrdno);
            if (exists_data)
            {
                MessageBox.Show(global::g.kk.annu(), global::g.kk.annv(),
                    MessageBoxButtons.OK, MessageBoxIcon.Information);
                ShowConsultDay(CurrentKarte.w, haqrdno);
            }
            else if (EnsureConsultHistory(haqrdno))
            {
                var sm_kensa = new DialogNekoExamAdd(CurrentKarte.w, haqrdno);
                sm_kensa.FormClosing += NekoExamAdd_FormClosing;
                sm_kensa.ShowDialog(this);
                if (sm_kensa.is_registered)
                {
                    ShowConsultDay(CurrentKarte.w, haqrdno);
                }
            }
        }

        /// <summary>
        /// Needs EnsureConsultHistory to succeed. The dialog receives the form's NyoExamItems along
        /// with haqrdno.
        /// </summary>
        private void AddNyoExam(string haqrdno)
        {
            if (!EnsureConsultHistory(haqrdno))
                return;
            // ShowDialog is called without an owner here. The day is redrawn only if is_registered
            // is set.
            var close_form = new DialogNyoExamAddEdit(haqrdno, NyoExamItems);
            close_form.FormClosing += NyoExamAddEdit_FormClosing;
            close_form.ShowDialog();
            if (close_form.is_registered)
            {
                ShowConsultDay(CurrentKarte.w, haqrdno);
            }
        }

        /// <summary>
        /// Same flow as AddNyoExam without the item list: check the consult history, show the
        /// dialog modally, then redraw only after a registration.
        /// </summary>
        private void AddBenExam(string haqrdno)
        {
            if (!EnsureConsultHistory(haqrdno))
                return;
            var close_form = new DialogBenExamAddEdit(haqrdno);
            close_form.FormClosing += DialogBenExamAddEdit_Closing;
            close_form.ShowDialog();
            if (close_form.is_registered)
            {
                ShowConsultDay(CurrentKarte.w, haqrdno);
            }
        }

        /// <summary>
        /// Replaces BloodExamTable with rows from a query built from the blood exam and consult
        /// history table names and CurrentKarte.w. Rows are sorted by the shared sort column, and
        /// errors are rethrown with only their message.
        /// </summary>
        private void LoadBloodExamTable(SqlCommand sql_cmd)
        {
            try
            {
                sql_cmd.CommandText = global::g.kk.ypv() + global::w.ac.TBL_BLOOD_EXAM + global::g.kk.annn() + global::w.ac.TBL_CONSULT_HISTORY + global::g.kk.anno() + Conversions.ToString(CurrentKarte.w) + global::g.kk.yqa();
                var dt_work = new DataTable();
                dt_work.Load(sql_cmd.ExecuteReader());
                // Clone gives a schema-only table, and ImportRow copies each sorted row into it.
                BloodExamTable = dt_work.Clone();
                DataRow[] dr_arr = dt_work.Select(null, global::g.kk.ahbi());
                int i = 0;
                for (i = 0; i < dr_arr.Length; i = checked(i + 1))
                {
                    DataRow dr = dr_arr[i];
                    BloodExamTable.ImportRow(dr);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
        }

        /// <summary>
        /// フィラリア検査情報取得
        /// </summary>
        /// <param name="sql_cmd"></param>
        private void LoadFilaExamTable(SqlCommand sql_cmd)
        {
            // Same load pattern as the blood exam loader, with the two table names in the opposite
            // order in the query text.
            try
            {
                sql_cmd.CommandText = global::g.kk.ypv() + global::w.ac.TBL_CONSULT_HISTORY + global::g.kk.aahi() + global::w.ac.TBL_FILA_EXAM + global::g.kk.annm() + Conversions.ToString(CurrentKarte.w) + global::g.kk.yqa();
                var dt_work = new DataTable();
                dt_work.Load(sql_cmd.ExecuteReader());
                // FilaExamTable is replaced even when the query returns no rows, leaving it empty
                // but with the columns in place.
                FilaExamTable = dt_work.Clone();
                DataRow[] dr_arr = dt_work.Select(null, global::g.kk.ahbi());
                int i = 0;
                for (i = 0; i < dr_arr.Length; i = checked(i + 1))
                {
                    DataRow dr = dr_arr[i];
                    FilaExamTable.ImportRow(dr);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
        }

        /// <summary>
        /// 猫白血病検査情報取得
        /// </summary>
        /// <param name="sql_cmd"></param>
        private void LoadNekoExamTable(SqlCommand sql_cmd)
        {
            // Same load pattern for NekoExamTable, with the exam table name first in the query
            // text.
            try
            {
                sql_cmd.CommandText = global::g.kk.ypv() + global::w.ac.TBL_NEKO_EXAM + global::g.kk.annk() + global::w.ac.TBL_CONSULT_HISTORY + global::g.kk.annl() + Conversions.ToString(CurrentKarte.w) + global::g.kk.yqa();
                var dt_work = new DataTable();
                dt_work.Load(sql_cmd.ExecuteReader());
                // Schema-only copy, then the rows are imported in sort order.
                NekoExamTable = dt_work.Clone();
                DataRow[] dr_arr = dt_work.Select(null, global::g.kk.ahbi());
                int i = 0;
                for (i = 0; i < dr_arr.Length; i = checked(i + 1))
                {
                    DataRow dr = dr_arr[i];
                    NekoExamTable.ImportRow(dr);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
        }

        /// <summary>
        /// 尿検査情報取得
        /// </summary>
        /// <param name="sql_cmd"></param>
        private void LoadNyoExamTable(SqlCommand sql_cmd)
        {
            // Same load pattern for NyoExamTable, with the consult history table name first.
            try
            {
                sql_cmd.CommandText = global::g.kk.ypv() + global::w.ac.TBL_CONSULT_HISTORY + global::g.kk.aahi() + global::w.ac.TBL_NYO_EXAM + global::g.kk.annj() + Conversions.ToString(CurrentKarte.w) + global::g.kk.yqa();
                var dt_work = new DataTable();
                dt_work.Load(sql_cmd.ExecuteReader());
                // An empty result leaves NyoExamTable with columns but no rows.
                NyoExamTable = dt_work.Clone();
                DataRow[] dr_arr = dt_work.Select(null, global::g.kk.ahbi());
                int i = 0;
                for (i = 0; i < dr_arr.Length; i = checked(i + 1))
                {
                    DataRow dr = dr_arr[i];
                    NyoExamTable.ImportRow(dr);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
        }

        /// <summary>
        /// 糞便検査情報取得
        /// </summary>
        /// <param name="sql_cmd"></param>
        private void LoadBenExamTable(SqlCommand sql_cmd)
        {
            // Same load pattern for BenExamTable, with the consult history table name first.
            try
            {
                sql_cmd.CommandText = global::g.kk.ypv() + global::w.ac.TBL_CONSULT_HISTORY + global::g.kk.aahi() + global::w.ac.TBL_BEN_EXAM + global::g.kk.anni() + Conversions.ToString(CurrentKarte.w) + global::g.kk.yqa();
                var dt_work = new DataTable();
                dt_work.Load(sql_cmd.ExecuteReader());
                // Schema-only copy, then the rows are imported in sort order.
                BenExamTable = dt_work.Clone();
                DataRow[] dr_arr = dt_work.Select(null, global::g.kk.ahbi());
                int i = 0;
                for (i = 0; i < dr_arr.Length; i = checked(i + 1))
                {
                    DataRow dr = dr_arr[i];
                    BenExamTable.ImportRow(dr);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
        }

        /// <summary>
        /// Loads EtcExamTable for the given history numbers the same way as LoadSoapTable. An empty
        /// list returns early and keeps the previous contents.
        /// </summary>
        private void LoadEtcExamTable(SqlCommand sql_cmd, List<int> haken_no_array)
        {
            // リストが0件の場合は処理しない。
            if (haken_no_array.Count == 0)
                return;
            try
            {
                var sb = new StringBuilder();

                sb.Append(global::g.kk.ypv() + global::w.ac.oa + global::g.kk.annf());
                sb.Append(global::g.kk.you() + global::w.ac.TBL_CONSULT_HISTORY + global::g.kk.yov());
                sb.Append(global::g.kk.anng());
                sb.Append(global::g.kk.annh());
                // Writes each number with a separator before every one except the first, so a
                // one-item list such as [5] becomes just "5".
                int cnt = checked(haken_no_array.Count - 1);
                int i = 0;
                for (i = 0; i <= cnt; i = checked(i + 1))
                {
                    sb.Append((i != 0 ? global::g.kk.zae() : "") + Conversions.ToString(haken_no_array[i]));
                }

                sb.Append(global::g.kk.ytg());

                // 検索実行
                sql_cmd.CommandText = sb.ToString();
                var dt_work = new DataTable();
                dt_work.Load(sql_cmd.ExecuteReader());
                // EtcExamTable gets the work table's columns, then its rows in sorted order.
                EtcExamTable = dt_work.Clone();
                DataRow[] dr_arr = dt_work.Select(null, global::g.kk.ahbi());
                int i1 = 0;
                for (i1 = 0; i1 < dr_arr.Length; i1 = checked(i1 + 1))
                {
                    DataRow dr = dr_arr[i1];
                    EtcExamTable.ImportRow(dr);
                }
            }
            catch (Exception ex)
            {
                // Failures are sent on to the caller as a plain Exception with the original
                // message.
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
        }
    }
}
