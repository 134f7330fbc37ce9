/*
 * Part of the consultation history form. It loads stored images with their annotations drawn on,
 * scales and centres them into fixed-size byte images, loads the spec tables that the chart and
 * grid use, and highlights non-zero count cells in the list grid. It also checks and takes record
 * locks held per machine address, opens the filter drop-down menu, and saves vital readings. The
 * save path is UpdateVitalCommand, then checkUpdateOrInsert on the same open command to keep the
 * linked spec and extended spec rows in step, and LockDispose runs last whether or not the save
 * succeeded.
 */
using System;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using C1.Win.C1Chart;
using C1.Win.C1FlexGrid;
using w;

namespace EvviZo
{
    public partial class FormConsultHistory : Form
    {
        #region "メモリー画像をタグにセット"
        /*! 
         * 
         * 処理概要：メモリー画像をタグにセット
         * 
         * @param[in] dr：データレコード
         * @param[in] width：幅
         * @param[in] height：高さ
         * @param[in] isBlack：背景色:黒か白か
         * @retval 画像のバイナリデータ（失敗時はnull）
         */
        private byte[] GetBinaryData(DataRow dr, int width, int height, bool isBlack = true)
        {
            // Any failure inside the try, including GetImage returning null (which makes the
            // Height read throw), ends in the catch, so callers only ever get a byte array or
            // null.
            byte[] bin = null;
            try
            {
                Image src = GetImage(dr);
                // The ratio is height over width and picks the branch. For a 400x200 source it is
                // 0.5, which is landscape. A square source (ratio 1) takes the portrait branch.
                double ratio = (double)((Bitmap)src).Height / ((Bitmap)src).Width;
                int width2, height2;
                if (ratio < 1)
                {
                    //横長画像
                    width2 = width;
                    height2 = (int)Math.Round(width2 * ratio);

                    // This shrinks a landscape image that is still too tall. Example: target
                    // 100x40 and ratio 0.5 give 100x50. Because 50 > 40, both sides scale by
                    // 40/50, giving 80x40, so the aspect ratio is kept.
                    if (height2 > height)
                    {
                        width2 = (int)Math.Round(width2 * ((double)height / height2));
                        height2 = (int)Math.Round(height2 * ((double)height / height2));
                    }
                }
                else
                {
                    //縦長画像
                    height2 = height;
                    // In portrait the height is fixed to the target. For example, ratio 2 with a
                    // target height of 40 gives a width of round(40/2) = 20.
                    width2 = (int)Math.Round(height2 / ratio);
                }

                // The abort callback is required by GetThumbnailImage's signature. The IntPtr
                // argument is the zero callback-data pointer.
                Bitmap tmp_img = (Bitmap)((Bitmap)src).GetThumbnailImage(width2, height2, new Image.GetThumbnailImageAbort(NeverAbortThumbnail), new IntPtr()); //サムネイルを作成
                // If the thumbnail is smaller than the target in either direction, it is centred
                // on a full-size canvas so every result has exactly width x height pixels.
                // Otherwise the thumbnail bytes are used as they are.
                if (tmp_img.Width < width || tmp_img.Height < height)
                {
                    //画像が小さい場合の処理

                    //貼り付け先の座標計算
                    int x1 = 0;
                    if (tmp_img.Width < width)
                    {
                        // The offset is half the leftover space. For an 80-wide thumbnail in a
                        // 100-wide target it is round(20/2) = 10. Math.Round rounds halves to
                        // even, so a leftover of 5 gives 2.
                        x1 = (int)Math.Round((double)(width - tmp_img.Width) / 2);
                    }
                    int y1 = 0;
                    if (tmp_img.Height < height)
                    {
                        y1 = (int)Math.Round((double)(height - tmp_img.Height) / 2);
                    }

                    Bitmap img = new Bitmap(width, height);
                    using (Graphics gra = Graphics.FromImage(img))
                    {
                        // isBlack picks the colour of the bars left around a centred image. It
                        // defaults to black.
                        if (isBlack)
                        {
                            gra.FillRectangle(System.Drawing.Brushes.Black, gra.VisibleClipBounds);
                        }
                        else
                        {
                            gra.FillRectangle(System.Drawing.Brushes.White, gra.VisibleClipBounds);
                        }
                        Rectangle srcrec = new Rectangle(0, 0, tmp_img.Width, tmp_img.Height);
                        Rectangle tagrec = new Rectangle(x1, y1, tmp_img.Width, tmp_img.Height);
                        gra.DrawImage(tmp_img, tagrec, srcrec, GraphicsUnit.Pixel);
                        gra.Dispose();
                    }
                    // ImageConverter serialises the image into encoded bytes. This branch converts
                    // a clone of the canvas.
                    bin = (byte[])new ImageConverter().ConvertTo(img.Clone(), typeof(byte[]));
                }
                else
                {
                    bin = (byte[])new ImageConverter().ConvertTo(tmp_img, typeof(byte[]));
                }

                tmp_img.Dispose();
                src.Dispose();
                tmp_img = null;
                return bin;

            }
            catch (Exception ex)
            {
                bin = null;
                return bin;
            }

        }

        /*! 
         * 
         * 処理概要：アノテーションを反映した画像の取得
         * 
         * @param[in] dr：データレコード
         * @retval    画像（取得できない場合はnull）
         */
        private Image GetImage(DataRow dr)
        {
            // The annotation temp file has a fixed name in the user temp folder. It is deleted
            // before each write and again at the end, so an earlier record's annotations are never
            // applied to this one.
            string tmp_ann_filepath = Path.GetTempPath() + (string)g.kk.anhc();
            // The image id read on the next line is what selects the stored picture. The image is
            // fetched over the second connection string.
            int cid = Conversions.ToInteger(dr[(string)g.kk.abtd()]);
            int fask_image_id = Conversions.ToInteger(dr[(string)g.kk.anhd()]);
            Image img = null;
            string[] cmstr = new string[5];
            cmstr[0] = (string)g.kk.anhe();
            cmstr[1] = ac.wH;
            cmstr[2] = (string)g.kk.anhf();
            cmstr[3] = Conversions.ToString(fask_image_id);
            cmstr[4] = (string)g.kk.yqa();
            try
            {
                SqlDataAdapter da = new SqlDataAdapter(string.Concat(cmstr), ac.ConnectionString2);
                try
                {
                    DataTable img_tbl = new DataTable();
                    da.Fill(img_tbl);
                    // When no row matches, img stays null and the method returns null without
                    // touching the temp file.
                    if (img_tbl.Rows.Count > 0)
                    {
                        byte[] img_bin = (byte[])img_tbl.Rows[0][(string)g.kk.anhg()];
                        img = (Image)new ImageConverter().ConvertFrom(img_bin);
                    }
                }
                finally
                {
                    if (da != null)
                        da.Dispose();
                }
            }
            catch (Exception ex)
            {
                return null;
            }

            // Any exception during the fetch has already returned null, so here img is null only
            // when no row was found.
            if (img == null)
                return null;
            else
            {
                //画像 -> ファイル
                try
                {
                    if (System.IO.File.Exists(tmp_ann_filepath))
                        System.IO.File.Delete(tmp_ann_filepath);

                    // Annotation bytes come from the caller's row, not from the image query. When
                    // the column is DBNull no file is written, so only the plain image comes back.
                    byte[] img_bin = dr[(string)g.kk.anhh()] != DBNull.Value ? (byte[])dr[(string)g.kk.anhh()] : null;
                    if (img_bin != null)
                    {
                        using (System.IO.FileStream fs = new System.IO.FileStream(tmp_ann_filepath, System.IO.FileMode.Create, System.IO.FileAccess.Write))
                            fs.Write(img_bin, 0, img_bin.Length);
                    }
                }
                catch (Exception ex)
                {
                    return null;
                }

                //アノテーションをのせる
                Image tagImage = null;
                try
                {
                    using (Newtone.ImageKit.Win.ImageKit imgKit = new Newtone.ImageKit.Win.ImageKit())
                    {
                        imgKit.Image = img;
                        // Annotations are burned into the bitmap only when the file exists and
                        // holds at least one object. Otherwise the image is cloned unchanged.
                        if (System.IO.File.Exists(tmp_ann_filepath))
                        {
                            imgKit.Edit.EditEnable = true;
                            imgKit.Edit.AnnotationFileName = tmp_ann_filepath;
                            imgKit.Edit.LoadAnnotationFile();
                            if (imgKit.Edit.NumberOfObjects != 0)
                                imgKit.Edit.DrawEditedObjectsToImage();
                        }
                        // The clone is taken before the component's image is disposed and the
                        // component itself is disposed, so the returned image stays valid
                        // afterwards.
                        tagImage = (Image)imgKit.Image.Clone();
                        imgKit.Image.Dispose();
                    }
                }
                catch (Exception ex)
                {
                    tagImage = null;
                }
                //アノテーション削除
                try
                {
                    // Cleanup errors are swallowed on purpose so that a locked temp file cannot
                    // discard an image that was built successfully.
                    img.Dispose();
                    img = null;
                    if (System.IO.File.Exists(tmp_ann_filepath))
                        System.IO.File.Delete(tmp_ann_filepath);
                }
                catch
                { }

                //あとしまつ
                if (tagImage == null)
                    return null;
                else
                    return tagImage;
            }
        }
        #endregion

        #region "チャート生成"
        /*! 
         * 処理概要：チャート描画の下地となるデータロード
         * 
         * @param[in] cid 検査ID
         * @retval なし
         */
        private void LoadSpecData(int cid)
        {
            // Both tables are replaced before the query runs. On failure they are left empty
            // rather than holding another record's data.
            this.SpecTable = new DataTable();
            this.SpecDetailTable = new DataTable();

            try
            {
                using (SqlConnection cn = new SqlConnection(ac.ConnectionString1))
                {
                    cn.Open();
                    //数値
                    SqlCommand cm = cn.CreateCommand();
                    // The first query fills the numeric spec rows for the given id. The second
                    // reuses the same command with a joined query against the detail table to load
                    // the string values.
                    cm.CommandText = (string)g.kk.ypv() + ac.TBL_SPEC + (string)g.kk.ypz() + Conversions.ToString(cid) + (string)g.kk.altf();
                    this.SpecTable.Load(cm.ExecuteReader());
                    //文字列
                    cm.CommandText = (string)g.kk.ypv() + ac.TBL_SPEC + (string)g.kk.aawl() + ac.TBL_SPEC_DETAIL + (string)g.kk.anha() + Conversions.ToString(cid) + (string)g.kk.altf();
                    this.SpecDetailTable.Load(cm.ExecuteReader());
                }
            }
            catch (Exception ex)
            {
                // Errors are only shown to the user and are not rethrown, so callers carry on with
                // whatever the tables hold.
                MessageBox.Show((string)g.kk.anhb() + ex.Message, (string)g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        #region "検査データ一覧 描画"
        /*! 
         * 処理概要：リストグリッドのハイライト機能
         * 
         * @param[in] sender：イベント元
         * @param[in] e：イベント
         * @retval なし
         */
        private void C1List_OwnerDrawCell(object sender, OwnerDrawCellEventArgs e)
        {
            C1FlexGrid c1list = (C1FlexGrid)sender;
            try
            {
                // Fixed header rows and columns always keep their default drawing.
                if ((e.Row < c1list.Rows.Fixed | e.Col < c1list.Cols.Fixed))
                    return;

                string c1name = c1list.Cols[e.Col].Name;
                // Only the one named count column is restyled. Any other column keeps its normal
                // style.
                if (Operators.CompareString(c1name, (string)g.kk.yzm(), false)== 0)
                {
                    object cellValue = c1list[e.Row, e.Col];
                    // A fixed token is stripped from the cell text before the numeric test. If
                    // what remains parses to a non-zero integer, such as "3", the cell gets
                    // NonZeroCountStyle. "0" or text that is not a number keeps the default style.
                    string shots = (cellValue != null ? Conversions.ToString(cellValue) : "").Replace((string)g.kk.yzd(), "");
                    if (Versioned.IsNumeric(shots) && !(Conversions.ToInteger(shots) == 0))
                        e.Style = c1list.Styles[NonZeroCountStyle];
                }
            }
            catch (Exception)
            {
                // If styling fails, the cell is still drawn with its current style so the grid
                // shows no gap.
                e.DrawCell();
            }
        }
        #endregion

        #endregion

        #region "他ユーザーロック確認"
        /*! 
         * 処理概要：別PCが起動しているかどうかの判断
         * 
         * @param[in] cid：識別番号
         * @retval   確認結果
         */
        private bool confLock(int cid)
        {
            // The result is true, meaning the caller may go on, unless the lock test below fails.
            // An id of -1 skips every check and returns true.
            bool irc = true;
            if (cid != -1)
            {
                // Only modes 2, 3 and 4 returned by xet run the check. Every other mode returns
                // true straight away.
                switch (Conversions.ToInteger(w.EtcFunction.xet()))
                {
                    case 2:
                    case 3:
                    case 4:
                        // The row is looked up in the already loaded SpecTable, so LoadSpecData
                        // must have run first. If no row matches, the check passes.
                        DataRow[] dr = this.SpecTable.Select((string)g.kk.afpy() + Conversions.ToString(cid));
                        if (dr.Length > 0)
                        {
                            string mac = Conversions.ToString(dr[0][(string)g.kk.yxx()]);
                            // When the stored address fails the check for this id, the spec tables
                            // and date display are reloaded and the selection is refreshed through
                            // the same sequence as selectchange_db. False is then returned so the
                            // caller stops.
                            if (!EtcFunction.a(mac, cid))
                            {
                                EtcFunction.x();
                                LoadSpecData(CurrentKarte.w);
                                DispRegDatetime();

                                selectchange_db_sainomi(cid);
                                irc = false;
                            }
                        }
                        break;
                    default:
                        break;
                }
            }
            return irc;
        }
        #region "他ユーザーロック確認:別関数"
        /*! 
         * 処理概要：Specテーブルに行が追加されたかどうかをロックのかけなおしで確認・グリッドDISP更新
         * 
         * @param[in] specID：識別番号
         * @retval なし
         */
        private void selectchange_db(int specID)
        {
            // This runs the same reload, display refresh and reselect sequence as the failing
            // branch of confLock. Any error is swallowed, so a failed refresh leaves the screen as
            // it was.
            try
            {
                LoadSpecData(CurrentKarte.w);
                DispRegDatetime();

                selectchange_db_sainomi(specID);
            }
            catch (Exception ex)
            { }

        }
        #endregion
        #endregion

        #region "ロック"
        /*! 
         * 処理概要：検査データロック
         * 
         * @param[in] specID：識別番号
         * @retval true:ロック成功 false:ロック不可
         */
        private bool LockSpec(int specID)
        {
            // The method returns true only when EtcFunction.LockSpec reports success. A lock held
            // elsewhere, or any exception, returns false after a warning message.
            bool irc = false;
            DataTable dt2 = new DataTable();
            try
            {
                //他ホストがロックか確認
                if (EtcFunction.IsLocking_AnotherUser(specID, My.MyProject.Forms.MDIParentStart.m_mac_or_ip_addr))
                {
                    using (SqlDataAdapter da = new SqlDataAdapter((string)g.kk.ypv() + ac.TBL_SPEC_LOCK + (string)g.kk.yxq() + Conversions.ToString(specID), ac.ConnectionString1))
                    {
                        da.Fill(dt2);
                    }
                    // The holder's value from the first lock row is put into the warning twice. If
                    // the lock row has already gone, no message is shown but false is still
                    // returned.
                    if (dt2.Rows.Count > 0)
                    {
                        string str_mac = Conversions.ToString(dt2.Rows[0][(string)g.kk.yxr()]);

                        string my_Msg = (string)g.kk.yxs() + str_mac + (string)g.kk.algt() + str_mac + (string)g.kk.algu();
                        MessageBox.Show(my_Msg, (string)g.kk.yxw(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    }
                    irc = false;
                }
                else
                {
                    irc = EtcFunction.LockSpec(specID);
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show((string)g.kk.angw() + ex.Message, (string)g.kk.yxw(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                irc = false;
            }

            return irc;
        }
        #region "ロック:別関数"
        /*!
         * 処理概要：Specテーブルの行を文章セットを他ユーザーロックチェック
         * 
         * @param   なし
         * @retval  false:エラー true:データ削除OK
         */
        internal bool LockCheckAnotherLock()
        {
            // This scans every spec row for the current customer. It returns false at the first
            // one whose lock query counts a match, and true only when none do.
            bool irc = false;
            try
            {

                bool deleteFlg = false;
                string tmpLockName = "";
                using (SqlConnection dbConnect = new SqlConnection(ac.ConnectionString1))
                {
                    dbConnect.Open();
                    SqlCommand dbCommand = dbConnect.CreateCommand();
                    // The whole row list is loaded into dt1 before the loop starts, so the same
                    // command object can be reused for the per-row queries.
                    dbCommand.CommandText = (string)g.kk.afpz() + ac.TBL_SPEC + (string)g.kk.aaqe() + CurrentCustomer.mf + (string)g.kk.aapp();

                    DataTable dt1 = new DataTable();
                    dt1.Load(dbCommand.ExecuteReader());
                    foreach (DataRow dr in dt1.Rows)
                    {
                        int row_id;
                        row_id = Conversions.ToInteger(dr[(string)g.kk.yhl()]);

                        // The count query combines the row id with this machine's address. The
                        // lock table is not read beyond these per-row queries.
                        dbCommand.CommandText = (string)g.kk.yxz() + ac.TBL_SPEC_LOCK + (string)g.kk.yxq() + Conversions.ToString(row_id) + (string)g.kk.abod() + My.MyProject.Forms.MDIParentStart.m_mac_or_ip_addr + (string)g.kk.aapp();

                        int count = Conversions.ToInteger(dbCommand.ExecuteScalar());

                        if (count > 0)
                        {
                            deleteFlg = true;

                            dbCommand.CommandText = (string)g.kk.aboc() + ac.TBL_SPEC_LOCK + (string)g.kk.yxq() + Conversions.ToString(row_id) + (string)g.kk.abod() + My.MyProject.Forms.MDIParentStart.m_mac_or_ip_addr + (string)g.kk.aapp();

                            object dbResult = dbCommand.ExecuteScalar();

                            // A DBNull lock name becomes an empty string, so the message is still
                            // built and shown.
                            if (!Information.IsDBNull(dbResult))
                            {
                                tmpLockName = Conversions.ToString(dbResult);
                            }
                            else
                            {
                                tmpLockName = "";
                            }

                            // The scan stops at the first match, so only one lock name is reported
                            // even if several rows match.
                            break;
                        }
                    }
                }

                if (deleteFlg)
                {
                    irc = false;

                    string Msg = (string)g.kk.aikh() + CurrentCustomer.mf + (string)g.kk.algs() + tmpLockName + (string)g.kk.algt() + tmpLockName + (string)g.kk.algu();

                    MessageBox.Show(Msg, (string)g.kk.algv(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    return irc;
                }
                else
                {
                    irc = true;
                }
            }
            catch (Exception ex)
            {
                // A database error also returns false, so callers treat failure the same as
                // finding a lock.
                MessageBox.Show((string)g.kk.algw() + ex.Message, (string)g.kk.yxw(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                irc = false;
            }
            return irc;
        }
        #endregion
        #endregion

        #region "ドロップダウンボタン"
        /*! 
         * 処理概要：ドロップダウンボタンから呼び出されるコマンド[全表示 / 絞込み]
         * 
         * @param sender:　親オブジェクト、e:　イベント
         * @retval なし
         */
        void CallCommand(object sender, MouseEventArgs e)
        {
            DropDownButton obj = (DropDownButton)sender;
            // Only a click in the right-hand strip LinePosX pixels wide opens the menu. With Width
            // 120 and LinePosX 20, X of 100 or more opens it and any smaller X calls
            // PassCommand(null). Checked arithmetic throws on overflow instead of wrapping.
            if (checked(e.X) >= checked(obj.Width - obj.LinePosX))
            {
                // The menu is anchored to the button's lower-left corner in screen coordinates and
                // made 4 pixels narrower than the button.
                Point pt = obj.PointToScreen(new Point(1, checked(obj.Height - 1)));
                List<string> cmds = new List<string>();
                List<string> cmdClicks = new List<string>();
                // Display texts and click identifiers are kept in two parallel lists and passed in
                // the same order, so index 0 and index 1 must stay paired.
                cmds.Add((string)g.kk.zaf());
                cmdClicks.Add((string)g.kk.angu());
                cmds.Add((string)g.kk.zag());
                cmdClicks.Add((string)g.kk.angv());

                DropDownItems drp = new DropDownItems(pt, checked(obj.Width - 4), cmds.ToArray(), cmdClicks.ToArray());
                drp.FormClosed += DropDownClosed;
                drp.Show();

                int MyGeom_R = 0;
                int l1 = checked(drp.Controls.Count - 1);
                int i;
                // Child controls are adjusted only after Show, once they exist. Each one moves 1
                // pixel right and loses 1 pixel of height. The first moves down 1 and the second
                // up 1.
                for (i = MyGeom_R; i <= l1; i = checked(i + 1))
                {
                    drp.Controls[i].Left = checked(drp.Controls[i].Left + 1);
                    drp.Controls[i].Height = checked(drp.Controls[i].Height - 1);
                    switch (i)
                    {
                        case 0:
                            drp.Controls[i].Top = checked(drp.Controls[i].Top + 1);
                            break;
                        case 1:
                            drp.Controls[i].Top = checked(drp.Controls[i].Top - 1);
                            break;
                        default:

                            break;
                    }
                }

                // The two extra pixels of width, together with the bordered label docked to fill
                // the form and sent behind the items, draw a one-pixel frame around the menu.
                drp.Width = checked(drp.Width + 2);

                Label bodLbl = new Label();
                bodLbl.BorderStyle = BorderStyle.FixedSingle;
                bodLbl.AutoSize = false;
                bodLbl.Text = "";
                bodLbl.Dock = DockStyle.Fill;
                drp.Controls.Add(bodLbl);
                bodLbl.SendToBack();
            }
            else
                PassCommand(null);
        }
        #endregion

        #region "解析処理"
        /*! 
         * 処理概要：解析処理
         * 
         * @param[in] vital：データレコード
         * @retval なし
         */
        private void UpdateVitalCommand(DataSet_Vital vital, string r1)
        {
            try
            {
                using (SqlConnection cn = new SqlConnection(ac.ConnectionString1))
                {
                    cn.Open();
                    SqlCommand cm = cn.CreateCommand();
                    // isAddNew chooses between the insert and update statements. Both get the same
                    // suffix, and ExecuteScalar's result becomes vital.history_id, which
                    // checkUpdateOrInsert then uses as its key.
                    if (isAddNew(r1))
                    {
                        cm.CommandText = insertSpecCommand(vital) + (string)g.kk.yyi();
                        vital.history_id = Conversions.ToInteger(cm.ExecuteScalar());
                    }
                    else
                    {
                        cm.CommandText = upDateSpecCommand(vital) + (string)g.kk.yyi();
                        vital.history_id = Conversions.ToInteger(cm.ExecuteScalar());
                    }
                    // The spec and detail writes run after history_id is set. The spec step reuses
                    // this open command and connection.
                    this.checkUpdateOrInsert(cm, vital);
                    this.checkUpdateOrInsertDetial(vital);
                    this.LockCheckAnotherLock(r1, ref CurrentCustomer);
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show((string)g.kk.angt() + ex.Message, (string)g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            // LockDispose sits outside the try, so it runs after a successful save and also after
            // a failure that was caught and reported.
            LockDispose();
        }

        /*! 
         * 処理概要：データベースの照らし合わせで行を追加または行更新をする
         * 
         * @param[in] vital:データレコード
         * @retval なし
         */
        private void checkUpdateOrInsert(SqlCommand cm, DataSet_Vital vital)
        {
            try
            {
                int cid = vital.history_id;
                int espec_id = -1;
                // A count query runs first so that ExecuteScalar is not converted when no row
                // exists. With no match, espec_id stays -1.
                cm.CommandText = (string)g.kk.yxz() + ac.B + (string)g.kk.ahaz() + Conversions.ToString(cid) + (string)g.kk.yqa();
                if (Conversions.ToInteger(cm.ExecuteScalar()) > 0)
                {
                    cm.CommandText = (string)g.kk.angr() + ac.B + (string)g.kk.ahaz() + Conversions.ToString(cid) + (string)g.kk.yqa();
                    espec_id = Conversions.ToInteger(cm.ExecuteScalar());
                }
                else
                    espec_id = -1;

                int spec_id = -1;
                if (espec_id != -1)
                {
                    cm.CommandText = (string)g.kk.angs() + ac.B + (string)g.kk.anfw() + Conversions.ToString(espec_id) + (string)g.kk.yqa();

                    object dbResult = cm.ExecuteScalar();
                    // The linked spec id is kept only if the result is numeric and above zero. A
                    // null or zero result leaves spec_id at -1.
                    if (Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(dbResult)) && Conversions.ToInteger(dbResult) > 0)
                        spec_id = Conversions.ToInteger(dbResult);
                }
                
                Decimal bw = new Decimal(vital.bw);
                Decimal bt = new Decimal(vital.bt);
                Decimal p_rate = new Decimal(vital.p_rate);
                Decimal r_rate = new Decimal(vital.r_rate);
                string attending_text = vital.attending;

                // When all four readings are zero, the spec row is no longer needed and is
                // deleted. Only the extended row is then kept, or updated, to hold the attending
                // text.
                if (Decimal.Compare(bw, Decimal.Zero) == 0 && Decimal.Compare(bt, Decimal.Zero) == 0 && Decimal.Compare(p_rate, Decimal.Zero) == 0 && Decimal.Compare(r_rate, Decimal.Zero) == 0)//確保レコードがあった場合はupdate時消去する為行不要になる
                {
                    if (spec_id != -1)//Specレコードがあった場合削除する
                    {
                        cm.CommandText = (string)g.kk.yyl() + ac.O + (string)g.kk.angq() + Conversions.ToString(spec_id) + (string)g.kk.yqa();
                        cm.ExecuteNonQuery();
                        spec_id = -1;
                    }

                    // With text present, the extended row is updated, or inserted if missing, and
                    // spec_id is passed as -1. With empty text, an existing extended row is still
                    // updated, but no new one is created.
                    if (Operators.CompareString(attending_text, "", false) != 0)
                    {
                        if (espec_id != -1)//ESpecレコードがあった場合は置き換える
                        {
                            cm.CommandText = updateESpecCommand(espec_id, spec_id, attending_text);
                            cm.ExecuteNonQuery();
                        }
                        else
                        {
                            cm.CommandText = this.insertESpecCommand(spec_id, vital);
                            cm.ExecuteNonQuery();
                        }
                    }
                    else
                    {
                        if (espec_id != -1)//ESpecレコードがあった場合は置き換える
                        {
                            cm.CommandText = updateESpecCommand(espec_id, spec_id, attending_text);
                            cm.ExecuteNonQuery();
                        }
                    }
                }
                else
                {
                    // When any reading is non-zero, the spec row is updated, or inserted with its
                    // new id read back. The extended row is then written with that id, so it
                    // always points at the current spec row.
                    if (spec_id != -1)
                    {
                        cm.CommandText = this.upDateSpecQuery(spec_id, vital);
                        cm.ExecuteNonQuery();
                    }
                    else
                    {
                        cm.CommandText = (string)this.insertSpecQuery(vital) + (string)g.kk.yyi();
                        spec_id = Conversions.ToInteger(cm.ExecuteScalar());
                    }

                    if (espec_id != -1)
                    {
                        cm.CommandText = updateESpecCommand(espec_id, spec_id, attending_text);
                        cm.ExecuteNonQuery();
                    }
                    else
                    {
                        cm.CommandText = this.insertESpecCommand(spec_id, vital);
                        cm.ExecuteNonQuery();
                    }
                }
            }
            catch (Exception ex)
            {
                // Only the message is rethrown. UpdateVitalCommand's catch shows it to the user.
                throw new Exception(ex.Message);
            }
        }
        /*! 
         * 処理概要：既存のVitalに対応するSpecレコードのデータを修正する
         * 
         * @param[in] spec_id:識別番号
         * @param[in] vital:データレコード
         * @retval 更新用SQL文
         */
        private string upDateSpecQuery(int spec_id, DataSet_Vital vital)
        {
            // The statement is built from fixed fragments in a set order: the table name, four SET
            // fragments, the id condition, and the terminator.
            System.Text.StringBuilder cmdString = new System.Text.StringBuilder();
            try
            {
                Decimal bw = new Decimal(vital.bw);
                Decimal bt = new Decimal(vital.bt);
                Decimal p_rate = new Decimal(vital.p_rate);
                Decimal r_rate = new Decimal(vital.r_rate);

                cmdString.Append((string)g.kk.yyj() + ac.O);
                // A non-zero reading is written with the shared number format, while zero is
                // written as a fixed literal token instead of a number. For example, bw 0 and bt
                // 36.5 give the token for bw and the formatted 36.5 for bt.
                cmdString.Append((string)g.kk.angm() + (decimal.Compare(bw, Decimal.Zero) != 0 ? bw.ToString((string)g.kk.yfx()) : (string)g.kk.absg()));
                cmdString.Append((string)g.kk.angn() + (decimal.Compare(bt, Decimal.Zero) != 0 ? bt.ToString((string)g.kk.yfx()) : (string)g.kk.absg()));
                cmdString.Append((string)g.kk.ango() + (decimal.Compare(p_rate, Decimal.Zero) != 0 ? p_rate.ToString((string)g.kk.yfx()) : (string)g.kk.absg()));
                cmdString.Append((string)g.kk.angp() + (decimal.Compare(r_rate, Decimal.Zero) != 0 ? r_rate.ToString((string)g.kk.yfx()) : (string)g.kk.absg()));
                cmdString.Append((string)g.kk.angq() + Conversions.ToString(spec_id));
                cmdString.Append((string)g.kk.yqa());
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }
            // Any exception during building is rethrown with its message only, so the caller's
            // catch in checkUpdateOrInsert handles it.
            return cmdString.ToString();
        }
        #endregion
    }
}
