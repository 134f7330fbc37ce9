/*
 * Builds and drives the image-list tab of the consultation history form. DispImageGrid creates or
 * clears the shared ImageGridTable and its empty twin mzr. It then fills the grid from two
 * queries: image, movie and voice records classified by file-name suffix, followed by
 * treatment-memo records that carry stored image bytes. Pane click handlers select a pane, open it
 * by its type string, or build a one-shot context menu whose ItemClicked handler dispatches to
 * mail, view or save and then disposes the menu. UpdateTreatmentMemoTotal copies a completed
 * consultation's charge total into the TBL_PETDATA row when memos match, and two Paint handlers
 * draw triangular arrow buttons.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Data;
using System.Data.SqlClient;
using System.Runtime.CompilerServices;
using EvviZo;
using modPublic = w.EtcFunction;
using modPath = w.ClinicSettings;

namespace EvviZo
{
	public partial class FormConsultHistory : Form

	{
        /// <summary>
        /// 治療メモ集計
        /// </summary>
        private void UpdateTreatmentMemoTotal(int consultId)
		{
			// Every failure, from opening the connection to the final update, ends in the catch
			// below and is discarded, so the stored total is left unchanged with no message shown.
			try
			{
				// The using block disposes the connection; one command object is reused for every
				// statement below by replacing its CommandText.
				SqlConnection gnw = new SqlConnection(modTacker.db_cnn_str);
				using (gnw) {
					gnw.Open();
							
					SqlCommand gny = gnw.CreateCommand();	

					// 更新完了のコンサルテーションIDを取得

					int lastConsultId = -1;

					DataTable tbl = new DataTable();
					using (tbl) {
						
						// Takes the highest consult id with completion flag 1 and delete flag 0
						// whose patient id equals the consultId argument; with no matching row,
						// MAX still returns one row holding NULL.
						gny.CommandText = (string) (("select Max(" + modTacker.CLM_CONSULT_ID) + ") as " + modTacker.CLM_CONSULT_ID + " ") + ("from " + modTacker.TBL_CONSULT) + (" Where " + modTacker.CLM_COMPLETE_FLG) + (" = 1 and " + modTacker.CLM_PATIENT_ID) + (" = " + Conversions.ToString(consultId)) + (" and " + modTacker.CLM_DEL_FLG + " = 0");
						tbl.Load(gny.ExecuteReader());
								
						// Example: completed ids 12 and 15 give 15; a NULL result fails IsNumeric,
						// so lastConsultId becomes -1 and everything below is skipped.
						if ((tbl.Rows.Count > 0) && Versioned.IsNumeric(tbl.Rows[0][modTacker.CLM_CONSULT_ID])) {
							lastConsultId = Conversions.ToInteger(tbl.Rows[0][modTacker.CLM_CONSULT_ID]);
						} else {
							lastConsultId = -1;
						}
					}
							
					// -1 is the marker for no completed consultation.
					if ((lastConsultId != -1)) {
							
						 // tbl gets a fresh table because the earlier one was disposed when its
						 // using block ended.
						 tbl = new DataTable();
						using (tbl) {

							// 治療メモを取得する

							gny.CommandText = (string) (("select " + modTacker.CLM_TREATMENT_MEMO) + ",") +
								(modTacker.CLM_CHARGE_TOT + " from " + modTacker.TBL_CONSULT_HISTORY) + (" Where " + modTacker.CLM_CONSULT_ID) +
								(" = " + Conversions.ToString(lastConsultId)) + (" and " + modTacker.CLM_DEL_FLG + " = 0");
							// Reads the memo text and charge total from the undeleted history rows
							// of that consultation; only the first row is used if several match.
							tbl.Load(gny.ExecuteReader());
									
							if ((tbl.Rows.Count > 0)) {
								DataRow tRow = tbl.Rows[0];
										
								decimal chargeTot;
								// A null or non-numeric total counts as 0, which then fails the
								// positive test below, so nothing is written.
								if (!Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(tRow[modTacker.CLM_CHARGE_TOT]))) {
									chargeTot = 0;
								} else {
									chargeTot = Conversions.ToDecimal(tRow[modTacker.CLM_CHARGE_TOT]);
								}
										
								// Only a positive total is written; a zero or negative total
								// leaves the stored value as it was.
								if (chargeTot > 0) {
											
									string treatMemo = Conversions.ToString(tRow[modTacker.CLM_TREATMENT_MEMO]);

									// This lookup keys on CurrentKarte.seqNo rather than on the
									// method argument; ExecuteScalar yields the first column of
									// the first row returned.
									gny.CommandText = (string) (("select " + modTacker.CLM_TREATMENT_MEMO) + (" from " + modTacker.TBL_CONSULT_HISTORY) + (" Where " + modTacker.CLM_PATIENT_ID) + (" = " + Conversions.ToString(CurrentKarte.seqNo)));

									// 治療メモが一致したら、治療費合計を更新する

									if (Operators.CompareString(Conversions.ToString(gny.ExecuteScalar()), treatMemo, false) == 0) {
										// The update touches only undeleted rows for the current
										// karte, and the decimal is placed into the statement as
										// its string form.
										gny.CommandText = (string) (("update " + modTacker.TBL_PETDATA) + (" SET " + modTacker.CLM_PET_TOTAL_TREATMENT_CHARGE) + (" = " + Conversions.ToString(chargeTot)) + (" Where " + modTacker.CLM_PATIENT_ID) + (" = " + Conversions.ToString(CurrentKarte.seqNo)) + (" and " + modTacker.CLM_DEL_FLG) + (" = 0"));
										gny.ExecuteNonQuery();
									}
								}
							}
						}
					}
				}
			}
			catch (Exception ex)
			{
				// The exception is recorded in, and then cleared from, the Visual Basic runtime
				// error state, and nothing else happens with it.
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
		}

        /// <summary>
        /// 画像リストをデータグリッドに取得する（画像一覧タブ）
        /// </summary>
        private void DispImageGrid(int consultId)
		{
			try
			{
                // 画像の表示

                if (this.ImageGridTable == null)
                    {
					// These columns define the layout both loaders write into; assigning to a
					// column name missing here throws on the DataRow indexer, which would abort
					// the load.
					this.ImageGridTable = new DataTable();
					this.ImageGridTable.Columns.Add(modTacker.CLM_IMAGE_TYPE, Type.GetType(modTacker.PublicTypeName.SYSTEM_STRING));
					this.ImageGridTable.Columns.Add(modTacker.CLM_RE_DATE, Type.GetType(modTacker.PublicTypeName.SYSTEM_DATETIME));
					this.ImageGridTable.Columns.Add(modTacker.CLM_UPD_DATE, Type.GetType(modTacker.PublicTypeName.SYSTEM_DATETIME));
					this.ImageGridTable.Columns.Add(modTacker.CLM_DR_NAME, Type.GetType(modTacker.PublicTypeName.SYSTEM_STRING));
					this.ImageGridTable.Columns.Add(modTacker.CLM_INSPECTOR_NAME, Type.GetType(modTacker.PublicTypeName.SYSTEM_STRING));
					this.ImageGridTable.Columns.Add(modTacker.CLM_CONDITION_MEMO, Type.GetType(modTacker.PublicTypeName.SYSTEM_STRING));
					this.ImageGridTable.Columns.Add(modTacker.CLM_FIELD_1, Type.GetType(modTacker.PublicTypeName.SYSTEM_STRING));
					this.ImageGridTable.Columns.Add(modTacker.CLM_FIELD_2, Type.GetType(modTacker.PublicTypeName.SYSTEM_STRING));
					this.ImageGridTable.Columns.Add(modTacker.CLM_FIELD_3, Type.GetType(modTacker.PublicTypeName.SYSTEM_STRING));
					this.ImageGridTable.Columns.Add(modTacker.CLM_FIELD_4, Type.GetType(modTacker.PublicTypeName.SYSTEM_STRING));
					this.ImageGridTable.Columns.Add(modTacker.CLM_FIELD_5, Type.GetType(modTacker.PublicTypeName.SYSTEM_STRING));
					this.ImageGridTable.Columns.Add(modTacker.CLM_IMAGE_FILE_NAME, Type.GetType(modTacker.PublicTypeName.SYSTEM_STRING));
					// Raw image bytes; only memo rows fill this column.
					this.ImageGridTable.Columns.Add(modTacker.CLM_IMAGE, typeof(byte[]));
					this.ImageGridTable.Columns.Add(modTacker.CLM_TREATMENT_MEMO, Type.GetType(modTacker.PublicTypeName.SYSTEM_STRING));
					this.ImageGridTable.Columns.Add(modTacker.CLM_IMAGE_VIEW_DATE, Type.GetType(modTacker.PublicTypeName.SYSTEM_STRING));
					// Integer sequence number set only for memo rows; SaveFileAs uses it to find a
					// memo's row.
					this.ImageGridTable.Columns.Add(modTacker.CLM_SEQ, typeof(int));
					// mzr gets the same column layout as ImageGridTable but no rows; both tables are built
					// once and then only cleared on later calls, so the grid keeps binding to the
					// same instances.
					this.mzr = this.ImageGridTable.Clone();
				}
				else
				{
					this.ImageGridTable.Clear();
					this.mzr.Clear();
				}

				// Image rows are added before memo rows, so in ImageGridTable all images come first, each
				// group in its own sort order, not one combined date order.
				SetImageImformationGridDataSorc(consultId);
				// If either loader throws, its rethrown exception lands in the catch below and the
				// later steps, including the scroll, are skipped, which can leave the grid partly
				// filled.
				SetTreatmentMemoData(consultId);
				// Scrolls to the end only after both row groups are in place.
				WorksheetScrollLast();

            }
			catch (Exception ex)
			{
				// Errors are discarded here, so a failed load shows a partial or empty grid with
				// no message.
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
		}

        /// <summary>
        /// 画像(画像一覧＆画像処方)データ取得しデータグリッド
        /// </summary>
        private void SetImageImformationGridDataSorc(int consultId)
		{
			try
			{

				// Selects undeleted image records whose type column equals the history-table name
				// and whose patient id equals consultId; the IN list holds one value.
				string strSql = "" + "select * " +
					 " from " + modTacker.TBL_IMAGES + " where " +
					 modTacker.CLM_IMAGE_TYPE + " in ('" +
					 modTacker.TBL_CONSULT_HISTORY +
					 "') and " + modTacker.CLM_PATIENT_ID + " = " + Conversions.ToString(consultId) + " and " +
					 modTacker.CLM_DEL_FLG + " = 0";

				DataTable dt = new DataTable();

				// The adapter opens and closes its own connection during Fill.
				using (var adapter = new SqlDataAdapter(strSql, modTacker.db_cnn_str)) {
					adapter.Fill(dt);
				}

				// newDt copies dt's schema only, so the rows imported next sit in sorted order.
				DataTable newDt = dt.Clone();

				// 画像データをソートする
				DataRow[] orderRows;

				// A null filter returns every row, sorted ascending by CLM_VIEW_DATE.
				orderRows = dt.Select(null, modTacker.CLM_VIEW_DATE);
				foreach(DataRow row in orderRows) {
					newDt.ImportRow(row);
				}

				foreach (DataRow dr in newDt.Rows) {

					 DataRow ndr = this.ImageGridTable.NewRow();

					// 種別
					string strInspectorName = "";
					// strImageType actually holds the file name; its ending decides the kind of
					// pane.
					string strImageType = Conversions.ToString(dr[modTacker.CLM_IMAGE_FILE_NAME]);

					// The checks run in this order, so a name ending with suffixes from several
					// groups gets the first matching kind; a name matching no suffix keeps the
					// empty type string.
					if (Conversions.ToString(strImageType).EndsWith(modTacker.CST_IMG_TYPE_CONST.IMG_CNSLT) == true) {
						strInspectorName = modTacker.CST_PUB_NAME_CONST.IMG_PICTURE;
					} else if ((strImageType.EndsWith(modTacker.CST_IMG_TYPE_CONST.IMG_CNSLT_I) || strImageType.EndsWith(modTacker.CST_IMG_TYPE_CONST.IMG_CNSLT_MKN)) || strImageType.EndsWith(modTacker.CST_IMG_TYPE_CONST.IMG_CNSLT_PRT) || strImageType.EndsWith(modTacker.CST_IMG_TYPE_CONST.IMG_CNSLT_SND)) {
						// Per the code, these four suffixes map to the voice label and the five in
						// the next test, including IMG_CNSLT_VOICE, map to the movie label,
						// whatever the constant names suggest.
						strInspectorName = modTacker.CST_PUB_NAME_CONST.IMG_VOICE;
					} else if (strImageType.EndsWith(modTacker.CST_IMG_TYPE_CONST.IMG_CNSLT_M) || strImageType.EndsWith(modTacker.CST_IMG_TYPE_CONST.IMG_CNSLT_A) ||
						strImageType.EndsWith(modTacker.CST_IMG_TYPE_CONST.IMG_CNSLT_L) || strImageType.EndsWith(modTacker.CST_IMG_TYPE_CONST.IMG_CNSLT_MOV) ||
						strImageType.EndsWith(modTacker.CST_IMG_TYPE_CONST.IMG_CNSLT_VOICE)) {
						strInspectorName = modTacker.CST_PUB_NAME_CONST.IMG_MOVIE;
					}

					ndr[modTacker.CLM_IMAGE_TYPE] = strInspectorName;
					// GetObjectValue copies boxed value types, so the new row does not share a
					// boxed instance with the source row.
					ndr[modTacker.CLM_RE_DATE] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_RE_DATE]);
					ndr[modTacker.CLM_UPD_DATE] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_UPD_DATE]);
					ndr[modTacker.CLM_DR_NAME] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_DR_NAME]);
					// Inspector name and condition memo come from image-specific source columns
					// and land in the grid's shared columns.
					ndr[modTacker.CLM_INSPECTOR_NAME] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_IMG_INSPECTOR_NAME]);
					ndr[modTacker.CLM_CONDITION_MEMO] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_IMG_CONDITION_MEMO]);

					ndr[modTacker.CLM_FIELD_1] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_FIELD_1]);
					ndr[modTacker.CLM_FIELD_2] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_FIELD_2]);
					ndr[modTacker.CLM_FIELD_3] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_FIELD_3]);
					ndr[modTacker.CLM_FIELD_4] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_FIELD_4]);
					ndr[modTacker.CLM_FIELD_5] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_FIELD_5]);

					ndr[modTacker.CLM_IMAGE_FILE_NAME] = strImageType;
					// Image rows carry no bytes or memo text; the handlers locate the file on disk
					// from the stored file name instead.
					ndr[modTacker.CLM_IMAGE] = System.DBNull.Value;
					ndr[modTacker.CLM_TREATMENT_MEMO] = System.DBNull.Value;

					// A missing view date becomes an empty string because this grid column is
					// string-typed.
					ndr[modTacker.CLM_IMAGE_VIEW_DATE] = Interaction.IIf(Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_IMG_VIEW_DATE])) == true, "", RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_IMG_VIEW_DATE]));

                    // CLM_SEQ is left null for image rows.
                    this.ImageGridTable.Rows.Add(ndr);
				}

			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception e = ex;
				// Rethrows with the message only, dropping the original type and stack trace;
				// DispImageGrid's catch receives it.
				throw new Exception(e.Message);
			}

		}
        /// <summary>
        /// 治療メモデータ取得しデータグリッド
        /// </summary>
        private void SetTreatmentMemoData(int consultId)
		{
			try
			{
				// Same filter pattern as the image query, run against the treatment-memo table
				// with an equality test instead of IN.
				string strSql = "" +
                        "select * " +
						"from " + modTacker.TBL_TREATMENT_MEMO + " where " +
						modTacker.CLM_IMAGE_TYPE + " = '" + modTacker.TBL_CONSULT_HISTORY + "'" + " and " +
						modTacker.CLM_PATIENT_ID + " = " + Conversions.ToString(consultId) + " and " +
						modTacker.CLM_DEL_FLG + " = 0";

				DataTable dt = new DataTable();
				using (var adapter = new SqlDataAdapter(strSql, modTacker.db_cnn_str)) {
					adapter.Fill(dt);
				}

				// Memo rows are sorted ascending by CLM_UP_DATE, not by the view date used for
				// images.
				DataTable newDt = dt.Clone();

				// 治療メモをソートする
				DataRow[] orderRows = dt.Select(null, modTacker.CLM_UP_DATE);
				foreach (DataRow row in orderRows) {
					newDt.ImportRow(row);
				}

				foreach (DataRow dr in newDt.Rows) {

					 DataRow ndr = this.ImageGridTable.NewRow();

					// Every memo row gets the fixed treatment-memo label, which the double-click,
					// menu and save handlers compare against.
					ndr[modTacker.CLM_IMAGE_TYPE] = modTacker.CST_PUB_NAME_CONST.TREATMENT_MEMO;
					ndr[modTacker.CLM_RE_DATE] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_RE_DATE]);
					ndr[modTacker.CLM_UPD_DATE] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_UPD_DATE]);
					ndr[modTacker.CLM_DR_NAME] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_DR_NAME]);
					ndr[modTacker.CLM_INSPECTOR_NAME] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_MEMO_INSPECTOR_NAME]);
					ndr[modTacker.CLM_CONDITION_MEMO] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_MEMO_CONDITION_MEMO]);

					// The extra fields and file name are null for memos, because memos are
					// identified by sequence number instead.
					ndr[modTacker.CLM_FIELD_1] = DBNull.Value;
					ndr[modTacker.CLM_FIELD_2] = DBNull.Value;
					ndr[modTacker.CLM_FIELD_3] = DBNull.Value;
					ndr[modTacker.CLM_FIELD_4] = DBNull.Value;
					ndr[modTacker.CLM_FIELD_5] = DBNull.Value;

					ndr[modTacker.CLM_IMAGE_FILE_NAME] = DBNull.Value;
					// The stored image bytes are copied into the grid, so a memo can be shown or
					// saved without another query.
					ndr[modTacker.CLM_IMAGE] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_IMAGE]);
					ndr[modTacker.CLM_IMAGE_VIEW_DATE] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_MEMO_VIEW_DATE]);
					ndr[modTacker.CLM_TREATMENT_MEMO] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_TREATMENT_MEMO]);
					// This sequence number is the key SaveFileAs later selects on.
					ndr[modTacker.CLM_SEQ] = RuntimeHelpers.GetObjectValue(dr[modTacker.CLM_SEQ]);

                    this.ImageGridTable.Rows.Add(ndr);
				}

			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception e = ex;
				throw new Exception(e.Message);
			}

		}

		private bool IsDiagnosis()
		{
			bool functionReturnValue = false;

            return functionReturnValue;
		}

		private void PicBox_DoubleClick(object sender, EventArgs e)
		{
			// sender must be a UserCtrlImagePane; any other control type throws
			// InvalidCastException.
			UserCtrlImagePane p = (UserCtrlImagePane)sender;
			string strImageType = p.ImageType;
			// Dispatches on the pane's type string with binary comparison (the false argument), so
			// only exact matches open anything and an unmatched type does nothing.
			if (Operators.CompareString(strImageType, modTacker.CST_PUB_NAME_CONST.TREATMENT_MEMO, false) == 0) {
				pic_DoubleClick(p);
			} else if (Operators.CompareString(strImageType, modTacker.CST_PUB_NAME_CONST.IMG_PICTURE, false) == 0) {
				Image_DoubleClick(p);
			} else if (Operators.CompareString(strImageType, modTacker.CST_PUB_NAME_CONST.IMG_MOVIE, false) == 0) {
				View_Movie(p);
			} else if (Operators.CompareString(strImageType, modTacker.CST_PUB_NAME_CONST.IMG_VOICE, false) == 0) {
				View_Voice(p);
			}
        }

		private void PicBox_Click(object sender, EventArgs e)
		{
			UserCtrlImagePane p = (UserCtrlImagePane)sender;
			ClearImageSelection();
			SelectImagePane(p);
		}

        /// <summary>
        /// コンテキストメニューを表示する
        /// </summary>
		private void PicBox_MouseDown(object sender, EventArgs e)
		{

			UserCtrlImagePane p = (UserCtrlImagePane)sender;

            // A menu left over from an earlier press is disposed first, so the field holds at most
            // one menu with one ItemClicked subscription.
            if ((ImagePaneMenu != null)) {
				ImagePaneMenu.Dispose();
				ImagePaneMenu = null;
			}

			ImagePaneMenu = new ContextMenuStrip();
			ImagePaneMenu.ItemClicked += ImagePaneMenu_ItemClicked;
				
			ToolStripItem ts;

			//画像の場合のみ
			if (Operators.CompareString(p.ImageType, modTacker.CST_PUB_NAME_CONST.IMG_PICTURE, false) == 0) {
				// The reply-mail entry is added only for picture panes.
				ts = ImagePaneMenu.Items.Add(modTacker.CST_PUB_NAME_CONST.REPLY_MAIL);
				// Item Name values are the keys ImagePaneMenu_ItemClicked switches on; a change
				// here needs the same change there.
				ts.Name = "ReplyMail";
			}
					
			// The view entry's text is the pane's type label followed by the show-view suffix.
			ts = ImagePaneMenu.Items.Add((string) (p.ImageType + modTacker.CST_PUB_NAME_CONST.SHOW_VIEW_MENU));
			ts.Name = "copyPic";

			ts = ImagePaneMenu.Items.Add(modTacker.CST_PUB_NAME_CONST.SAVE_FILE);
			ts.Name = "SaveFile";
			// The pane travels in Tag, so the click handler knows which pane the menu was opened
			// for.
			ImagePaneMenu.Tag = p;

			//コンテキストメニュー表示
			Point p1 = Cursor.Position;
			// Shown at the cursor's screen position.
			ImagePaneMenu.Show(p1);
		}

		private void ImagePaneMenu_ItemClicked(object sender, ToolStripItemClickedEventArgs e)
		{
			// Does nothing when no menu is held in the field.
			if ((ImagePaneMenu != null)) {
				UserCtrlImagePane p = (UserCtrlImagePane)ImagePaneMenu.Tag;

				string strName = e.ClickedItem.Name;
				if (Operators.CompareString(strName, "ReplyMail", false) == 0) {
					returnMail(p);
				} else if (Operators.CompareString(strName, "copyPic", false) == 0) {
					copyPic(p);
				} else if (Operators.CompareString(strName, "SaveFile", false) == 0) {
					SaveFileAs(p);
				}
				// Disposed after the chosen action runs, so a new menu is built on every mouse
				// press.
				ImagePaneMenu.Dispose();
				ImagePaneMenu = null;

			}
		}

        /// <summary>
        /// ファイル保存メニュー
        /// </summary>
		private void SaveFileAs(UserCtrlImagePane p)
		{

            try {

        		// The pane's FileName is joined below to a base folder that depends on the pane
        		// type.
        		string strPath = p.FileName;

                SaveFileDialog fileDia = new SaveFileDialog();
                {
                    // The suggested name starts empty, and RestoreDirectory puts the working
                    // directory back after the dialog closes.
                    fileDia.FileName = "";
                    fileDia.Title = modTacker.CST_PUB_NAME_CONST.FILE_SAVE;
                    fileDia.RestoreDirectory = true;
                }
				
				string strImageType = p.ImageType;

                // Memos are written from the bytes held in ImageGridTable as PNG; every other type
                // is copied from its file on disk.
                if (Operators.CompareString(strImageType, modTacker.CST_PUB_NAME_CONST.TREATMENT_MEMO, false) == 0) {
				
                    fileDia.Filter = "PNG|*.png";
                    if (fileDia.ShowDialog() == DialogResult.OK) {

						//保存先ファイルパス
						string fileName = fileDia.FileName;
						// A memo is found by its sequence number in ImageGridTable; if no row matches,
						// drs2[0] throws and the catch below shows the save error message.
						DataRow[] drs2 = this.ImageGridTable.Select(modTacker.CLM_SEQ + "=" + Conversions.ToString(p.SequenceNo));
						// The bytes are turned into an Image through the form instance reached
						// from the MDI parent, not through this instance.
						Image img = My.MyProject.Forms.MDIParentStart.childFormConsultHistory.getImageDataFromByte(drs2[0]);
						// Always encodes as PNG, whatever extension the user typed.
						img.Save(fileName, System.Drawing.Imaging.ImageFormat.Png);
                        modPublic.ShowNotice(System.IO.Path.GetFileName(fileName) + modTacker.CST_PUB_NAME_CONST.SAVE_MESSAGE);
                    }
                } else {

                    // Stays empty for a type matching none of the branches, and File.Copy then
                    // throws on the empty source path, which the catch reports.
                    string inFilePath = "";

                    if (Operators.CompareString(strImageType, modTacker.CST_PUB_NAME_CONST.IMG_PICTURE, false) == 0) {
                        fileDia.Filter = "JPEG|*.jpg";
                        inFilePath = modTacker.PATH_DATA_TREATMENT_DIR + @"\" + strPath;
                    } else if (Operators.CompareString(strImageType, modTacker.CST_PUB_NAME_CONST.IMG_VOICE, false) == 0) {
                        // The filter comes from the source extension in lower case, e.g. a file
                        // ending .WAV gives the data-type label plus .wav and the pattern *.wav.
                        string drExt = Path.GetExtension(strPath).ToLower();
                        fileDia.Filter = modTacker.CST_PUB_NAME_CONST.DATA_TYPE + drExt + "|*" + drExt;
                        inFilePath = modTacker.PATH_DATA_TREATMENT_DIR + @"\VOICE\" + strPath;
                    } else if (Operators.CompareString(strImageType, modTacker.CST_PUB_NAME_CONST.IMG_MOVIE, false) == 0) {
                        string drExt = Path.GetExtension(strPath).ToLower();
                        fileDia.Filter = modTacker.CST_PUB_NAME_CONST.DATA_TYPE + drExt + "|*" + drExt;
                        // Movies resolve under the movie base path, not under the treatment data
                        // folder used for pictures and voice.
                        inFilePath = modPath.GetMoviePath() + @"\Movie\" + strPath;
                    }

                    if (fileDia.ShowDialog() == DialogResult.OK) {
                        //保存先
                        string outFilePath = fileDia.FileName;
                        // Overwrite is allowed, so an existing file at the chosen path is
                        // replaced.
                        System.IO.File.Copy(inFilePath, outFilePath, true);
                        modPublic.ShowNotice(System.IO.Path.GetFileName(outFilePath) + modTacker.CST_PUB_NAME_CONST.SAVE_MESSAGE);
                    }
                }

            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception e = ex;
				// Any failure, including a missing source file, shows the save error text followed
				// by the exception message.
				MessageBox.Show((string) (modTacker.CST_PUB_NAME_CONST.FILE_SAVE_MESSAGE + e.Message), modTacker.CST_PUB_NAME_CONST.ERROR, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
			}
		}

        /// <summary>
        /// 動画を開く。
        /// </summary>
		private void View_Movie(UserCtrlImagePane p)
		{

			// GetFullPath normalises the combined path, so both the existence check and the
			// message use an absolute path.
			string dirPath = Path.GetFullPath(modPath.GetMoviePath() + @"\Movie\" + p.FileName);
			// A missing file is reported without trying to start anything.
			if (System.IO.File.Exists(dirPath) == false) {
				string meg = (string) (modTacker.CST_FOLDER_ERROR_CONST.STR7 + dirPath + modTacker.CST_FOLDER_ERROR_CONST.STR6);
				MessageBox.Show(meg, modTacker.CST_PUB_NAME_CONST.ERROR_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			} else {
				try {
					// Opens the file with the application associated with its extension.
					Process.Start(dirPath);
				} catch (Exception ex) {
					ProjectData.SetProjectError(ex);
					Exception e = ex;
					MessageBox.Show((string) (modTacker.CST_FOLDER_ERROR_CONST.STR9 + e.Message), modTacker.CST_FOLDER_ERROR_CONST.STR8, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
				}
			}
		}

        /// <summary>
        /// 画像を開く
        /// </summary>
		private void Image_DoubleClick(UserCtrlImagePane p)
		{

			// Unlike View_Movie, this path is not passed through GetFullPath, so the message shows
			// it exactly as built.
			string dirPath = modTacker.PATH_DATA_TREATMENT_DIR + @"\" + p.FileName;
			if (System.IO.File.Exists(dirPath) == false) {
				string meg = (string) (modTacker.CST_FOLDER_ERROR_CONST.STR1 + dirPath + modTacker.CST_FOLDER_ERROR_CONST.STR6);
				MessageBox.Show(meg, modTacker.CST_PUB_NAME_CONST.ERROR_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			} else {
				try {
					Process.Start(dirPath);
				} catch (Exception ex) {
					ProjectData.SetProjectError(ex);
					Exception e = ex;
					MessageBox.Show((string) (modTacker.CST_FOLDER_ERROR_CONST.STR3 + e.Message), modTacker.CST_FOLDER_ERROR_CONST.STR5, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
				}
			}
		}

        /// <summary>
        /// 画像一覧編集チェンジing
        /// </summary>
        private void Mode_Img_Change(object sender, EventArgs e)
		{
			RadioButton r = (RadioButton)sender;
			// Runs on both check and uncheck; only the checked state ends editing, scrolls and
			// loads mzr.
			if (r.Checked == true) {
				NotEditingDataGridViewChangeProcess();
				r.Refresh();
				WorksheetScrollLast();
				// mzr has the grid's column layout, but DispImageGrid only clones and clears it
				// and never adds rows to it.
				getGridData(mzr);
			} else {
				r.Refresh();
				// DoEvents processes pending messages so the repaint shows before this handler
				// returns.
				Application.DoEvents();
			}
		}
		
        /// <summary>
        /// 「ヘッド」段落移動
        /// </summary>
        private void PictureDibTitleItemLast_Mouse(object sender, EventArgs e) {
			// The timer is created only while the field is null, so repeated triggers do not stack
			// timers; it ticks every 20 ms.
			if ((TitleItemLastTimer == null)) {
				TitleItemLastTimer = (new Timer());
				TitleItemLastTimer.Interval = 20;
				TitleItemLastTimer.Tick += PictureDibTitleItemLastTimerTick;
				TitleItemLastTimer.Start();
			}
		}

		void title_Last_Paint(object sender, PaintEventArgs e)
		{
			Button picBack = (Button)sender;
			int space = 6;
			
			// Right-pointing triangle inset 6 px; for a 30×30 button the points are (6,5), (24,15)
			// and (6,24).
			Point[] p = {
                new Point(space, space - 1),
                new Point(picBack.Width - space , picBack.Height / 2),
                new Point(space, picBack.Height - space)
            };
			
			e.Graphics.SmoothingMode = (SmoothingMode.AntiAlias);
			// Black when enabled, gray when disabled.
			if (picBack.Enabled) {
				e.Graphics.FillPolygon(Brushes.Black, p, FillMode.Alternate);
			} else {
				e.Graphics.FillPolygon(Brushes.Gray, p, FillMode.Alternate);
			}
		}
				
        /// <summary>
        /// 「テール」段落移動
        /// </summary>
        private void PictureDibTitleItemNext_Mouse(object sender, EventArgs e) {
			// Same single-timer rule as the other arrow: a trigger while the field is set does
			// nothing.
			if ((TitleItemNextTimer == null)) {
				TitleItemNextTimer = (new Timer());
				TitleItemNextTimer.Interval = 20;
				TitleItemNextTimer.Tick += PictureDibTitleItemNextTimerTick;
				TitleItemNextTimer.Start();
			}
		}

		void title_Next_Paint(object sender, PaintEventArgs e)
		{
			Button picBack = (Button)sender;
			int space = 6;
			
			// Left-pointing triangle shifted 2 px left; for a 30×30 button the points are (4,15),
			// (22,5) and (22,24).
			Point[] p = {
                new Point(space - 2, picBack.Height / 2),
                new Point(picBack.Width - space - 2, space - 1),
                new Point(picBack.Width - space - 2, picBack.Height - space)
            };
			
			e.Graphics.SmoothingMode = (SmoothingMode.AntiAlias);
			if (picBack.Enabled) {
				e.Graphics.FillPolygon(Brushes.Black, p, FillMode.Alternate);
			} else {
				e.Graphics.FillPolygon(Brushes.Gray, p, FillMode.Alternate);
			}
		}

    }
}
