/*
 * Adds detail records to a visit, loads per-visit tables, and builds annotated images and
 * thumbnails for the consultation history form. Each Add method runs a check and then
 * EnsureConsultHistory before opening a modal dialog, and calls ShowConsultDay again only when the
 * dialog reports a save. The Load methods build SQL text from g.kk fragments, w.ac table names and
 * the visit id CurrentKarte.w, then fill form-level DataTables through a caller-supplied
 * SqlCommand. MakeThumbnail relies on MakeAnnotatedImage, which reads a stored image from the
 * database, writes the row's annotation bytes to a temp file and lets the ImageKit component draw
 * them onto the image. MoveToImageFolder inserts and names an image record inside one transaction,
 * and the two Paint handlers draw arrow triangles on buttons.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class FormConsultHistory : System.Windows.Forms.Form
    {
        // フィラリアの詳細クリックイベント
        private void AddFilaria(string p_target)
        {
            // The confirmation is asked only when HasFilariaOn reports true for this target; answering
            // anything but Yes leaves without backing up or opening the dialog.
            if (HasFilariaOn(p_target) && MessageBox.Show((string)g.kk.anmw(), (string)g.kk.anmx(), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
            {
                // 何もしない
                return;
            }

            // バックアップ
            bool flg = EnsureConsultHistory(p_target);
            // EnsureConsultHistory must succeed before the dialog opens, so an edit is never started without the
            // prior state saved.
            if (!flg)
            {
                return;
            }

            // フィラリアデータ取得
            DialogFilariaAddEdit frm1 = new DialogFilariaAddEdit(CurrentKarte, p_target, false);
            // FilariaAddEdit_FormClosing runs when the dialog starts closing, reloading the visit's filaria rows into FilariaTable
            // before control returns here.
            frm1.FormClosing += new FormClosingEventHandler(FilariaAddEdit_FormClosing);
            // ShowDialog(this) blocks until the dialog closes, so the save flag below is read only
            // after the user has finished.
            frm1.ShowDialog(this);
            // The visit is redisplayed only when the dialog set m_is_registered; a cancelled
            // dialog leaves the view as it was, even though EnsureConsultHistory has already run.
            if (frm1.m_is_registered)
            {
                // ShowConsultDay gets the same visit id and target key that opened the dialog, so
                // the redisplay covers the record that was just edited.
                ShowConsultDay(CurrentKarte.w, p_target);
            }
        }

        // ノミの詳細クリックイベント
        private void AddNomi(string p_target)
        {
            // Same gate as the filaria path: the prompt appears only when HasNomiOn is true, and
            // declining it stops before the backup.
            if (HasNomiOn(p_target) && MessageBox.Show((string)g.kk.anmu(), (string)g.kk.anmv(), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
            {
                // 何もしない
                return;
            }

            // バックアップ
            bool flg = EnsureConsultHistory(p_target);
            // A false result from EnsureConsultHistory ends the method before any dialog is
            // created.
            if (!flg)
            {
                return;
            }

            // ノミデータ取得
            DialogNomiAddEdit frm1 = new DialogNomiAddEdit(CurrentKarte, p_target, false);
            // The closing handler reloads the flea rows into NomiTable for the current visit.
            frm1.FormClosing += new FormClosingEventHandler(NomiAddEdit_FormClosing);
            frm1.ShowDialog(this);
            // The flea dialog exposes its save flag as is_registered, while the filaria dialog
            // uses m_is_registered.
            if (frm1.is_registered)
            {
                ShowConsultDay(CurrentKarte.w, p_target);
            }
        }

        // 去勢・避妊の詳細クリックイベント
        private void AddKyoken(string p_target)
        {
            // Unlike filaria and flea, this path gives no Yes/No choice: when HasKyokenOn is true,
            // the user only sees an OK message, the visit is reloaded, and no dialog opens.
            if (HasKyokenOn(p_target))
            {
                System.Windows.Forms.MessageBox.Show((string)g.kk.anms(), (string)g.kk.anmt(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information);
                // 再取得
                ShowConsultDay(CurrentKarte.w, p_target);
            }
            else
            {
                // バックアップ
                bool flg = EnsureConsultHistory(p_target);
                if (!flg)
                {
                    return;
                }

                // 去勢・避妊データ取得
                DialogKyokenAddEdit frm2 = new DialogKyokenAddEdit(CurrentKarte.w, p_target);
                // KyokenAddEdit_FormClosing reloads the neutering rows into KyokenTable as the dialog closes.
                frm2.FormClosing += new FormClosingEventHandler(KyokenAddEdit_FormClosing);
                // This dialog is built from the visit id alone rather than the whole CurrentKarte
                // object.
                frm2.ShowDialog(this);
                // RecordSaved decides whether the visit view is reloaded after the dialog closes.
                if (frm2.RecordSaved)
                {
                    ShowConsultDay(CurrentKarte.w, p_target);
                }
            }
        }

        // 該当来院のワクチンデータ取得
        private void LoadVaccineTable(SqlCommand sqlCommand_0)
        {
            try
            {
                // The visit id is spliced into the SQL text, so CurrentKarte.w must hold the current visit
                // before this runs.
                sqlCommand_0.CommandText = g.kk.ypv() + w.ac.TBL_VACCINE + g.kk.anmp() + w.ac.TBL_CONSULT_HISTORY + g.kk.anmq() + Conversions.ToString(CurrentKarte.w) + g.kk.anmr();
                // Load merges the reader's rows into VaccineTable; rows already in the table stay unless it
                // was cleared beforehand.
                VaccineTable.Load(sqlCommand_0.ExecuteReader());
            }
            catch (Exception ex)
            {
                // Any failure, whether in building the text or in reading, reaches callers as a
                // plain Exception that carries only the original message.
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
        }

        // 該当来院のフィラリアデータ取得
        private void LoadFilariaTable(SqlCommand sqlCommand_0)
        {
            try
            {
                // Uses the same pattern as LoadVaccineTable with the filaria table name. The
                // command must already be tied to an open connection for ExecuteReader to run.
                sqlCommand_0.CommandText = g.kk.ypv() + w.ac.TBL_FILARIA + g.kk.anmm() + w.ac.TBL_CONSULT_HISTORY + g.kk.anmn() + Conversions.ToString(CurrentKarte.w) + g.kk.anmo();
                FilariaTable.Load(sqlCommand_0.ExecuteReader());
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
        }

        // 該当来院のノミデータ取得
        private void LoadNomiTable(SqlCommand sqlCommand_0)
        {
            try
            {
                // Uses the same pattern for the flea table. The result depends on CurrentKarte.w
                // at the moment of the call.
                sqlCommand_0.CommandText = g.kk.ypv() + w.ac.TBL_NOMI + g.kk.anmj() + w.ac.TBL_CONSULT_HISTORY + g.kk.anmk() + Conversions.ToString(CurrentKarte.w) + g.kk.anml();
                NomiTable.Load(sqlCommand_0.ExecuteReader());
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
        }

        // 該当来院の去勢・避妊データ取得
        private void LoadKyokenTable(SqlCommand sqlCommand_0)
        {
            try
            {
                // Uses the same pattern for the neutering table, merging into KyokenTable.
                sqlCommand_0.CommandText = g.kk.ypv() + w.ac.TBL_KYOKEN + g.kk.anmg() + w.ac.TBL_CONSULT_HISTORY + g.kk.anmh() + Conversions.ToString(CurrentKarte.w) + g.kk.anmi();
                KyokenTable.Load(sqlCommand_0.ExecuteReader());
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                throw new Exception(ex2.Message);
            }
        }

        // 電子カルテ人体図挿入ダイアログ
        private bool AddSchema(int val1, int val2, string val3)
        {
            // Stays false unless the dialog returns OK, so Cancel or closing the window gives
            // false.
            bool result = false;
            
            // All three arguments pass unchanged to the dialog. ShowDialog below is called without
            // an owner window.
            DialogEkarteSchemaAddEdit ekartebody = new DialogEkarteSchemaAddEdit(val1, val2, val3);

            // ダイアログを表示
            if (ekartebody.ShowDialog() == DialogResult.OK)
            {
                result = true;
            }
            return result;
        }

        // サムネイル作成
        private byte[] MakeThumbnail(DataRow dsrow, int thumbwidth, int thumbheight)
        {
            // Every failure is swallowed by the catch below and leaves b null, so callers must
            // test the result for null.
            byte[] b = null;
            Image image0;
            try
            {
                // MakeAnnotatedImage returns null on any failure. The next line then throws, and
                // the catch turns that into a null result.
                image0 = this.MakeAnnotatedImage(dsrow);

                //比率を取得 
                double ratio = (double)image0.Height / image0.Width;

                //変形後のサムネイルサイズ 
                int thWidth, thHeight;
                // Example with a 160x120 box: an 800x600 image has ratio 0.75, giving 160x120
                // exactly. A 1000x900 image has ratio 0.9, giving 160x144, which is too tall, so
                // both sides are scaled by 120/144 to 133x120.
                if (ratio < 1)
                {
                    // 横長
                    thWidth = thumbwidth;
                    thHeight = (int)Math.Round(thWidth * ratio);
                    if (thHeight > thumbheight)
                    {
                        // サイズオーバーしたから横幅を縮める
                        thWidth = (int)Math.Round(thWidth * (thumbheight / (double)thHeight));
                        // Multiplying thHeight by thumbheight/thHeight brings it back to
                        // thumbheight, apart from rounding.
                        thHeight = (int)Math.Round(thHeight * (thumbheight / (double)thHeight));
                    }
                }
                else
                {
                    // 縦長
                    thHeight = thumbheight;
                    // A portrait or square image fills the height. For example, 600x800 has ratio
                    // about 1.333, and in a 120-high box it becomes round(120/1.333) = 90 wide.
                    thWidth = (int)Math.Round(thHeight / ratio);
                }

                // サムネイル作成
                Image thumbnail = ((Bitmap)image0).GetThumbnailImage(thWidth, thHeight, NeverAbortThumbnail, IntPtr.Zero);
                try
                {

                // Padding happens when either side is short of the box. An exact fit skips to the
                // else branch and is converted as it is.
                if (thumbnail.Width < thumbwidth || thumbnail.Height < thumbheight)
                {
                    // サイズ変更 
                    int addx = 0;
                    if (thumbnail.Width < thumbwidth)
                    {
                        // 足りない分は左右に均等に足す
                        addx = (int)Math.Round((thumbwidth - thumbnail.Width) / (double)2);
                    }
                    int addy = 0;
                    if (thumbnail.Height < thumbheight)
                    {
                        // 足りない分は上下に均等に足す
                        addy = (int)Math.Round((thumbheight - thumbnail.Height) / (double)2);
                    }
                    // The padded bitmap always has the full box size, so every thumbnail returned
                    // through this branch is exactly thumbwidth by thumbheight.
                    Bitmap bmp = new Bitmap(thumbwidth, thumbheight);
                    using (Graphics g = Graphics.FromImage(bmp))
                    {
                        // Filling the whole bitmap black first makes the margins left around the
                        // centred thumbnail black.
                        g.FillRectangle(Brushes.Black, g.VisibleClipBounds);
                        Rectangle rect1 = new Rectangle(0, 0, thumbnail.Width, thumbnail.Height);
                        Rectangle rect2 = new Rectangle(addx, addy, thumbnail.Width, thumbnail.Height);
                        // Copies the whole thumbnail, at its own size, to the offset that centres
                        // it.
                        g.DrawImage(thumbnail, rect2, rect1, GraphicsUnit.Pixel);
                        g.Dispose();
                    }
                    // ImageConverter serialises the image to a byte array, which becomes the
                    // method's result.
                    b = (byte[])new ImageConverter().ConvertTo(bmp.Clone(), typeof(byte[]));
                }
                else
                {
                    b = (byte[])new ImageConverter().ConvertTo(thumbnail, typeof(byte[]));
                }

                thumbnail.Dispose();
                } finally
                {
                    // The finally block runs on every path, including when conversion throws, so
                    // the thumbnail is disposed even when b ends up null.
                    if (thumbnail != null)
                    {
                        ((IDisposable)thumbnail).Dispose();
                    }
                }
                // The full-size annotated image is released once the thumbnail bytes exist.
                image0.Dispose();
                image0 = null;
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception e2 = ex;
                b = null;
                ProjectData.ClearProjectError();
            }
            return b;
        }

        // アノテも含めて画像作成
        private Image MakeAnnotatedImage(DataRow val1)
        {
            // 一時ファイルパス
            string tempfilepath = Path.GetTempPath() + g.kk.anhc();

            // 横・縦
            int maxwidth = Conversions.ToInteger(val1[(string)g.kk.abtd()]);
            // Width and height come from the row. The height value is spliced into the query text
            // that selects the stored image.
            int maxheight = Conversions.ToInteger(val1[(string)g.kk.anhd()]);

            // 画像
            Image image1 = null;

            // 一旦、画像COLUMNにアノテ反映済み・未反映関係なく格納されている画像を取得
            try
            {
                // This query runs over ConnectionString2, which is a different connection string
                // from the one MoveToImageFolder uses.
                using (SqlDataAdapter sda1 = new SqlDataAdapter(g.kk.anhe() + w.ac.wH + g.kk.anhf() + Conversions.ToString(maxheight) + g.kk.yqa(), w.ac.ConnectionString2))
                {
                    DataTable dt = new DataTable();
                    sda1.Fill(dt);
                    // Only the first returned row is used. With no rows, image1 stays null and the
                    // method returns null below.
                    if (dt.Rows.Count > 0)
                    {
                        byte[] dbimgbyte = (byte[])dt.Rows[0][(string)g.kk.anhg()];
                        image1 = (Image)new ImageConverter().ConvertFrom(dbimgbyte);
                    }
                }
            }
            catch (Exception ex)
            {
                // A failed query or byte conversion returns null rather than throwing.
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                return null;
            }

            // 次に取得した画像に対して、アノテ情報を取得して、アノテがあれば反映した画像を作成してreturn
            if (image1 == null)
            {
                return null;
            }
            else
            {


                // サーバからアノテCOLUMNの値を取得して一旦TEMPフォルダに保存
                try
                {
                    // 古いのあれば削除
                    if (File.Exists(tempfilepath))
                    {
                        // A later File.Exists check decides whether annotations are applied. A
                        // leftover file from an earlier row would otherwise be drawn onto this
                        // image.
                        File.Delete(tempfilepath);
                    }
                    byte[] annotationBin;
                    // A DBNull annotation column means no temp file is written, so the image comes
                    // back without annotations.
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(val1[(string)g.kk.anhh()])))
                    {
                        annotationBin = (byte[])val1[(string)g.kk.anhh()];
                    }
                    else
                    {
                        annotationBin = null;
                    }
                    if (annotationBin != null)
                    {
                        using (FileStream fs = new FileStream(tempfilepath, FileMode.Create, FileAccess.Write))
                        {
                            fs.Write(annotationBin, 0, annotationBin.Length);
                        }
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    Exception ex2 = ex;
                    return null;
                }

                // 一旦、null で初期化
                Image annoImage = null;
                // 一時ファイルを指定してアノテ情報取得
                try
                {
                    // Annotations are drawn only when the temp file exists and loading it yields
                    // at least one object; otherwise the kit's image is cloned unchanged.
                    using (Newtone.ImageKit.Win.ImageKit ik = new Newtone.ImageKit.Win.ImageKit())
                    {
                        ik.Image = image1;
                        if (File.Exists(tempfilepath))
                        {
                            ik.Edit.EditEnable = true;
                            ik.Edit.AnnotationFileName = tempfilepath;
                            ik.Edit.LoadAnnotationFile();
                            if (ik.Edit.NumberOfObjects != 0)
                            {
                                ik.Edit.DrawEditedObjectsToImage();
                            }
                        }
                        // The clone is taken before the kit's image is disposed, so the returned
                        // image is separate from the one released on the next line.
                        annoImage = (Image)ik.Image.Clone();
                        ik.Image.Dispose();
                        ik.Dispose();
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    Exception ex2 = ex;
                    // Any annotation failure is swallowed and leaves annoImage null, which becomes
                    // the method's null result.
                    annoImage = null;
                    ProjectData.ClearProjectError();
                }
                try
                {

                    // 解放
                    image1.Dispose();
                    image1 = null;
                    // file削除
                    if (File.Exists(tempfilepath))
                    {
                        File.Delete(tempfilepath);
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    Exception ex2 = ex;
                    ProjectData.ClearProjectError();
                }

                // 失敗していたら、nulのままのはず
                if (annoImage == null)
                {
                    return null;
                } else
                {
                    return annoImage;
                }
            }
        }

        /// <summary>
        /// Calls nca(0), which is the same call the edit link reaches through E.
        /// </summary>
        private void nam(object sender, EventArgs e)
        {
            nca(0);
        }

        // データ格納 HISTORY_ID抽出してそれを使って格納する
        private void LoadTreatTable(SqlCommand sqlCommand_0, List<int> val2)
        {
            // 来院履歴が無い場合、処理しない
            if (val2.Count == 0)
            {
                // With an empty id list the method returns before touching TreatTable, so whatever
                // TreatTable held before is kept.
                return;
            }
            try
            {
                StringBuilder sql = new StringBuilder();

                sql.Append(g.kk.ypv() + w.ac.p + g.kk.yot());
                sql.Append(g.kk.you() + w.ac.TBL_CONSULT_HISTORY + g.kk.yov());
                sql.Append(g.kk.yow());
                sql.Append(g.kk.anme());
                // The ids are joined with the zae fragment between them and none before the first.
                // For example, [12, 15, 20] becomes 12, separator, 15, separator, 20 before the
                // closing ytg fragment.
                for (int i = 0; i <= val2.Count - 1; i++)
                {
                    sql.Append((i != 0 ? g.kk.zae() : "") + Conversions.ToString(val2[i]));
                }
                sql.Append(g.kk.ytg());

                sqlCommand_0.CommandText = sql.ToString();
                DataTable dt_trn = new DataTable();
                dt_trn.Load(sqlCommand_0.ExecuteReader());

                // Clone copies the schema only, so TreatTable is replaced by an empty table with
                // the same columns before rows are imported.
                TreatTable = dt_trn.Clone();

                // 処理中の更新されているかもしれない分を来院番号に合致させて抽出 
                DataRow[] drs_trn1 = dt_trn.Select(null, (string)g.kk.ahbi());
                for (int i = 0; i < drs_trn1.Length; i++)
                {
                    DataRow dr = drs_trn1[i];
                    TreatTable.ImportRow(dr);
                }

            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                // Failures reach callers as a plain Exception with the original message.
                throw new Exception(ex1.Message);
            }
        }

        // フォーマット指定で開く
        private void E(string p_target, int p_row)
        {
            // CompareString with a false third argument compares by exact binary match. A target
            // that matches neither link does nothing.
            if (Operators.CompareString(p_target, EditLink, false) == 0)
            {
                // p_row is passed along, but the called method ignores it and always calls nca(0).
                __n66e23d5fd298f615e9c790ab(p_row);
            }
            else if (Operators.CompareString(p_target, DeleteLink, false) == 0)
            {
                __n46962826b2e1c7df519fc55d(p_row);
            }
        }

        private void __n66e23d5fd298f615e9c790ab(int p_row)
        {
            nca(0);
        }

        /// <summary>
        /// Calls nca(1), which is the same call the edit link reaches through S.
        /// </summary>
        private void nan(object sender, EventArgs e)
        {
            nca(1);
        }

        // EkarteDataAnnotation格納 HISTORY_ID抽出してそれを使って格納する
        private void LoadAnnotationTable(SqlCommand sqlCommand_0, List<int> val2)
        {
            // 来院履歴が無い場合、処理しない
            if (val2.Count == 0)
            {
                // An empty id list leaves AnnotationTable untouched.
                return;
            }
            try
            {
                StringBuilder sql = new StringBuilder();

                sql.Append(g.kk.ypv() + w.ac.o + g.kk.anlx());
                sql.Append(g.kk.you() + w.ac.TBL_CONSULT_HISTORY + g.kk.yov());
                sql.Append(g.kk.anly());
                sql.Append(g.kk.anlz());
                for (int i = 0; i <= val2.Count - 1; i++)
                {
                    // Builds the same comma-style id list as LoadTreatTable, using the zae
                    // separator.
                    sql.Append((i != 0 ? g.kk.zae() : "") + Conversions.ToString(val2[i]));
                }
                sql.Append(g.kk.ytg());

                sqlCommand_0.CommandText = sql.ToString();
                DataTable dt_trn = new DataTable();
                dt_trn.Load(sqlCommand_0.ExecuteReader());

                // Resets AnnotationTable to an empty copy of the result's schema, then fills it in
                // the ahbi sort order.
                AnnotationTable = dt_trn.Clone();

                // 処理中の更新されているかもしれない分を来院番号に合致させて抽出 
                DataRow[] drs_trn1 = dt_trn.Select(null, (string)g.kk.ahbi());
                for (int i = 0; i < drs_trn1.Length; i++)
                {
                    DataRow dr = drs_trn1[i];
                    AnnotationTable.ImportRow(dr);
                }

            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        // フォーマット指定で開く
        private void S(string p_target, int p_row)
        {
            // Like E, but the second link is CertificateLink, which opens print settings instead
            // of deleting.
            if (Operators.CompareString(p_target, EditLink, false) == 0)
            {
                __n8c1f1046219ddd216a023f79(p_row);
            }
            else if (Operators.CompareString(p_target, CertificateLink, false) == 0)
            {
                OpenAnnotationPrintSetting(p_row);
            }
        }

        private void __n8c1f1046219ddd216a023f79(int p_row)
        {
            nca(1);
        }

        // 印刷設定を開く
        private void OpenAnnotationPrintSetting(int p_row)
        {
            // The license check comes first; when CheckLicense(true) returns false, nothing else
            // runs.
            if (!w.EtcFunction.CheckLicense(true))
            {
                return;
            }

            // データテーブルから取得
            DataRow[] drs = AnnotationTable.Select(g.kk.anlv() + Conversions.ToString(p_row));
            if (drs.Length > 0)
            {
                int profileid = Conversions.ToInteger(drs[0][(string)g.kk.ahax()]);

                // Every AnnotationTable row that matches the amzx filter for this profile id is
                // handed to the print form, not just the clicked row.
                DataRow[] rowimage = AnnotationTable.Select(g.kk.amzx() + Conversions.ToString(profileid));

                string printEkartekind = "";
                // The same amzx filter is used on SoapTable, and the query is run a second time to
                // read the anlw column from its first match.
                if (SoapTable.Select(g.kk.amzx() + Conversions.ToString(profileid)).Length > 0)
                {
                    // The print kind stays empty when SoapTable has no row for this profile.
                    printEkartekind = Conversions.ToString(SoapTable.Select(g.kk.amzx() + Conversions.ToString(profileid))[0][(string)g.kk.anlw()]);
                }

                // パス取得
                string selectdirectory = wrn();
                FormPrintSettingEkarte frm = new FormPrintSettingEkarte(CurrentCustomer, CurrentKarte, rowimage, printEkartekind, selectdirectory);
                // The dialog's result is checked, but both OK and any other result lead to the
                // same end.
                if (frm.ShowDialog(this) == System.Windows.Forms.DialogResult.OK)
                {
                }
            }
        }

        // 一時ファイルをImageImageフォルダにMoveして、ファイル名を返す
        private string MoveToImageFolder(int val1, string val2, string val3)
        {
            // Stays empty only if an exception is thrown, and then it is never returned because
            // the catch rethrows.
            string result = "";

            // 来院用２次画像ファイル名取得
            try
            {
                // 新規なら、max＋１で１の予定
                if (val1 == -1)
                {
                    // -1 marks a new image. The next id comes from the childFormConsultHistory
                    // instance held by MDIParentStart, not from this form.
                    val1 = global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormConsultHistory.GetNextImageId(CurrentKarte.w, val2);
                }

                // 同じ来院の場合を想定して既存があるか確認する
                DataTable dt = new DataTable();
                // Fetches the existing image rows for this id so a further image in the same visit
                // gets the next index.
                SqlDataAdapter sda = new SqlDataAdapter(g.kk.ypv() + w.ac.TBL_IMAGES + g.kk.ahaz() + Conversions.ToString(val1) + g.kk.yqa(), w.ac.ConnectionString1);
                sda.Fill(dt);
                sda.Dispose();
                int imageindex = 1;
                // imageindex is one more than the anjt value of the first row in ankx order, so a
                // first row holding 3 gives 4; no rows gives 1. The checked addition throws on
                // overflow, and the catch rethrows that.
                DataRow[] drs = dt.Select(null, (string)g.kk.ankx());
                if (drs.Length > 0)
                {
                    imageindex = checked(Conversions.ToInteger(drs[0][(string)g.kk.anjt()]) + 1);
                }

                string beforename = "";
                string beforereception = "";
                string beforescheduleid = "";
                string afterfilename = "";
                // Only beforefilename carries a caller value. The other three before fields and
                // afterfilename are written as empty strings.
                string beforefilename = val3;

                // image保存
                using (SqlConnection sqlConnection = new SqlConnection(w.ac.ConnectionString1))
                {
                    {
                        sqlConnection.Open();
                        SqlCommand cmd = sqlConnection.CreateCommand();
                        cmd.Transaction = sqlConnection.BeginTransaction();

                        StringBuilder sql = new StringBuilder();
                        sql.Append(g.kk.zej() + w.ac.TBL_IMAGES);
                        sql.Append(g.kk.alvb());
                        sql.Append(g.kk.anky());
                        sql.Append(g.kk.ankz());
                        sql.Append(g.kk.anla());
                        sql.Append(g.kk.anlb());
                        sql.Append(g.kk.anlc());
                        sql.Append(g.kk.anld());
                        sql.Append(g.kk.anle());
                        sql.Append(g.kk.anlf());
                        sql.Append(g.kk.anlg());
                        sql.Append(g.kk.anlh());
                        sql.Append(g.kk.zfh());
                        sql.Append(CurrentKarte.w);
                        sql.Append(g.kk.ypo() + Conversions.ToString(val1));
                        // Single quotes are doubled so the text stays inside its SQL literal. For
                        // example, O'Neil is written as O''Neil.
                        sql.Append(g.kk.zfi() + (val2 ?? "").Replace("'", "''") + g.kk.ydw());
                        sql.Append(g.kk.zfi() + beforename + g.kk.ydw());
                        sql.Append(g.kk.zfi() + beforereception + g.kk.ydw());
                        sql.Append(g.kk.zfi() + beforescheduleid + g.kk.ydw());
                        sql.Append(g.kk.zfi() + afterfilename + g.kk.ydw());
                        sql.Append(g.kk.zfi() + (beforefilename ?? "").Replace("'", "''") + g.kk.ydw());
                        sql.Append(g.kk.ypo() + Conversions.ToString(imageindex));
                        sql.Append(g.kk.zhq());
                        // The current local time is written using the zfl format fragment.
                        sql.Append(g.kk.zfi() + DateAndTime.Now.ToString((string)g.kk.zfl()) + g.kk.ydw());
                        sql.Append(g.kk.ytg());
                        sql.Append(g.kk.yyi());
                        cmd.CommandText = sql.ToString();
                        // ExecuteScalar returns the first column of the first row the batch
                        // produces, and that value is taken as the new record's id.
                        int newid = Conversions.ToInteger(cmd.ExecuteScalar());
                        // The file name is the new id followed by the aaqw suffix, and the same
                        // string is the method's return value.
                        result = Conversions.ToString(newid) + g.kk.aaqw();

                        // 画像ファイル名を用意
                        cmd.CommandText = g.kk.yyj() + w.ac.TBL_IMAGES + g.kk.anli() + result + g.kk.anlj() + Conversions.ToString(newid) + g.kk.yqa();
                        // The name update runs on the same command and transaction as the insert,
                        // so both change the same new row.
                        cmd.ExecuteNonQuery();

                        // Commit
                        cmd.Transaction.Commit();
                    }
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception e2 = ex;
                throw new Exception(e2.Message);
            }
            return result;
        }

        // 左矢印を描画するイベント
        private void LeftArrowButton_Paint(object sender, PaintEventArgs e)
        {
            Button myButton = (Button)sender;
            // The triangle sits 5 pixels inside the button and is shifted 2 more pixels left. For
            // example, a 30x24 button gets points (3,12), (23,5) and (23,19).
            int margin = 5;
            // 左向きの矢印
            var points = new Point[]
            {
        new Point(margin - 2, myButton.Height / 2), // 中央左の点
        new Point(myButton.Width - margin-2, margin), // 右上の点
        new Point(myButton.Width - margin - 2, myButton.Height - margin), // 右下の点
            };

            e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;
            // Enabled buttons get a black arrow and disabled ones a gray arrow, so the arrow shows
            // the button's state.
            if (myButton.Enabled)
            {
                e.Graphics.FillPolygon(Brushes.Black, points, System.Drawing.Drawing2D.FillMode.Alternate);
            }
            else
            {
                e.Graphics.FillPolygon(Brushes.Gray, points, System.Drawing.Drawing2D.FillMode.Alternate);
            }

        }

        // 右矢印を描画するイベント
        private void RightArrowButton_Paint(object sender, PaintEventArgs e)
        {
            Button myButton = (Button)sender;
            // Uses the same 5-pixel inset without the shift. A 30x24 button gets points (5,5),
            // (25,12) and (5,19).
            int margin = 5;
            // 右向きの矢印
            var points = new Point[]
            {
        new Point(margin, margin), // 左上の点
        new Point(myButton.Width - margin, myButton.Height / 2), // 中央右の点
        new Point(margin, myButton.Height - margin), // 左下の点
            };

            // Anti-aliasing smooths the slanted edges of the triangle.
            e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;
            // Uses the same black or gray choice as the left arrow.
            if (myButton.Enabled)
            {
                e.Graphics.FillPolygon(Brushes.Black, points, System.Drawing.Drawing2D.FillMode.Alternate);
            }
            else
            {
                e.Graphics.FillPolygon(Brushes.Gray, points, System.Drawing.Drawing2D.FillMode.Alternate);
            }
        }
    }
}
