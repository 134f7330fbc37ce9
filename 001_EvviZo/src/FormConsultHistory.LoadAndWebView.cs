/*
 * Builds printable exam reports, copies web page files into a folder read from the master
 * database, and registers image records. It also handles right-click menus on image controls and
 * routes clicks from HTML elements in the hosted browser, and it regenerates an HTML page file
 * before reloading the browser. Every query is plain SQL text built by concatenating constants
 * with IDs, run through short-lived SqlDataAdapter or SqlConnection objects that are disposed in
 * finally blocks. Several methods report problems with a MessageBox and return null or false, so
 * callers must check the result. Other methods swallow exceptions and simply do nothing.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using CommonUtility = w.ClinicSettings;

namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
		/// <summary>
		/// Reads one Nyo exam row and one Ben exam row, each joined with consult history and chosen
		/// by an ID from the print settings. It then loads the "ExamReport" layout and stacks two
		/// subreports built from those rows in its detail section. If either lookup finds no row, a
		/// warning is shown and null is returned, so callers must check for null.
		/// </summary>
		internal C1.C1Report.C1Report MakeExamDataReport(string strClassDBPath, DialogPrintSettingCertiNyoBen printSettingCertiNyoBen)
		{
			int ExamnNokID = printSettingCertiNyoBen.ExamnnokID;
			DataTable dtExamNyo = new DataTable();
			SqlDataAdapter dataAdapter = null;
			// The ID is an int, so only digits are concatenated into the SQL. If several rows
			// match, only the first is used.
			string strsql = SQL.SELECT_STAR_FROM + DbCommon.TBL_NYO_EXAM + ConstantData.SQL_JOIN_NyoExam_ConsultHistory + DbCommon.TBL_CONSULT_HISTORY + ConstantData.SQL_ON_NyoExam_WHERE_ID + Conversions.ToString(ExamnNokID) + SQL.SQL_SENTENCE_END;
			try
			{
				dataAdapter = new SqlDataAdapter(strsql, DbCommon.ConnectionString);
				dataAdapter.Fill(dtExamNyo);
			}
			finally
			{
				// The adapter is disposed even when Fill throws. The exception then leaves this
				// method without any message box.
				if (dataAdapter != null)
					dataAdapter.Dispose();
			}
			// Stays null until both lookups have succeeded.
			C1.C1Report.C1Report oC1Report = default(C1.C1Report.C1Report);
			if (dtExamNyo.Rows.Count == 0)
			{
				MessageBox.Show(MessageData.msgNyoExamDataDoesNotExist, MessageData.MsgErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return null;
			}
			DataRow drExamNyo = dtExamNyo.Rows[0];
			int ExamnBenID = printSettingCertiNyoBen.ExamnbenID;
			DataTable dtExamBen = new DataTable();
			SqlDataAdapter dataAdp = null;
			string strsql2 = SQL.SELECT_STAR_FROM + DbCommon.TBL_BEN_EXAM + ConstantData.SQL_JOIN_BenExam_ConsultHistory + DbCommon.TBL_CONSULT_HISTORY + ConstantData.SQL_ON_BenExam_WHERE_ID + Conversions.ToString(ExamnBenID) + SQL.SQL_SENTENCE_END;
			try
			{
				dataAdp = new SqlDataAdapter(strsql2, DbCommon.ConnectionString);
				dataAdp.Fill(dtExamBen);
			}
			finally
			{
				if (dataAdp != null)
					dataAdp.Dispose();
			}
			if (dtExamBen.Rows.Count == 0)
			{
				// Unlike the Nyo message above, this message appends the missing ID.
				MessageBox.Show(MessageData.msgBenExamDataDoesNotExist + Conversions.ToString(ExamnBenID), MessageData.MsgErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return null;
			}
			DataRow drExamBen = dtExamBen.Rows[0];

			//EXAMサブレポート
			oC1Report = new C1.C1Report.C1Report();
			oC1Report.Load(strClassDBPath, "ExamReport");
			SetExamReportData(oC1Report, Conversions.ToString(drExamNyo["PetName"]), printSettingCertiNyoBen);

			//サブレポート設定
			C1.C1Report.Section sectionMain = oC1Report.Sections[C1.C1Report.SectionTypeEnum.Detail];
			// Top is measured in report units. The first subreport sits 200 below the top of the
			// detail section.
			int Top = 200;

			//Nyoサブレポート
			C1.C1Report.C1Report subReport1 = MakeNyoSubReport(strClassDBPath, drExamNyo);
			// The field is sized to the subreport's layout width and detail height, so the whole
			// subreport fits inside it.
			C1.C1Report.Field SubField1 = sectionMain.Fields.Add("SubField1", "", 0, Top, subReport1.Layout.Width, subReport1.Sections.Detail.Height);
			SubField1.Subreport = subReport1;

			// The second subreport starts below the first plus a gap of 150. For example, a first
			// detail height of 1000.4 gives 200 + 1000 + 150 = 1350.
			Top += (int)Math.Round(subReport1.Sections.Detail.Height);
			Top += 150;

			//Benサブレポート
			C1.C1Report.C1Report subReport2 = MakeBenSubReport(strClassDBPath, drExamBen);
			C1.C1Report.Field SubField2 = sectionMain.Fields.Add("SubField2", "", 0, Top, subReport2.Layout.Width, subReport2.Sections.Detail.Height);
			SubField2.Subreport = subReport2;
			sectionMain = null;
			return oC1Report;
		}

		/// <summary>
		/// Returns consult history rows for the current pet, with pet-name and visitor columns
		/// taken from the constant SQL fragments. The rows are limited by a date condition built
		/// from today and sorted by the constant sort clause. The table may be empty, and Fill
		/// errors propagate after the adapter is disposed.
		/// </summary>
		private DataTable GetRecentConsultHistory()
		{
			DataTable dtHistory = new DataTable();
			StringBuilder sb = new StringBuilder();

			sb.Append(ConstantData.SQL_SELECT_PetName + DbCommon.TBL_PETDATA + ConstantData.SQL_SELECT_PetNameEND);
			sb.Append(ConstantData.SQL_SELECT_COLUMN_VisitorId + DbCommon.TBL_VISITOR + ConstantData.SQL_SELECT_OwnerEND);
			sb.Append(ConstantData.SQL_SELECT_FROM_PetConsultHistory);
			sb.Append(ConstantData.SQL_WHERE_PetInfoKarteId + Conversions.ToString(CurrentKarte.PetId));
			// Today's date is formatted and closed with a quote, so the preceding constant must
			// open the quoted literal.
			sb.Append(ConstantData.SQL_WHERE_OLDER_THAN_WEEKS + DateAndTime.Today.ToString(ConstantData.SQL_DATE_FORMAT_DAY) + ConstantData.SQL_QUOTE);
			sb.Append(ConstantData.SQL_SORT_DESC);
			sb.Append(SQL.SQL_SENTENCE_END);

			SqlDataAdapter dataAdapter = new SqlDataAdapter(sb.ToString(), DbCommon.ConnectionString);
			try
			{
				dataAdapter.Fill(dtHistory);
			}
			finally
			{
				if (dataAdapter != null)
					dataAdapter.Dispose();
			}

			return dtHistory;
		}

		private void OnLoadForm(object sender, EventArgs e)
		{
		}

		private void OnResize(object sender, EventArgs e)
		{
		}

		private void OnFormClosing(object sender, EventArgs e)
		{
		}

		/// <summary>
		/// Finds the web master folder from the first MST_MOVIE row and proves it is writable. It
		/// then copies strClassDBPath\strGetWebFilename into that folder. strGetWebFilename is
		/// passed by ref because choosing an alias in the overwrite dialog replaces it with the new
		/// name. Returns false after showing a message on every failure path.
		/// </summary>
		internal bool GetWebPageFilePathGet(string strClassDBPath, ref string strGetWebFilename)
		{
			bool blnResult = false;
			string AnpwebMasterPath = "";
			DataTable dtAnpweb = new DataTable();
			SqlDataAdapter dataAdapter1 = new SqlDataAdapter(SQL.SELECT_STAR_FROM + DbCommon.MST_MOVIE + SQL.SQL_SENTENCE_END, DbCommon.MasterConnectionString);
			try
			{
				dataAdapter1.Fill(dtAnpweb);
				// An empty MST_MOVIE table makes Rows[0] throw, so the exception escapes instead
				// of producing the messages below.
				if (!Information.IsDBNull(dtAnpweb.Rows[0]["ANPWEBMASTERPATH"]))
				{
					AnpwebMasterPath = Conversions.ToString(dtAnpweb.Rows[0]["ANPWEBMASTERPATH"]);
				}
				else
				{
					AnpwebMasterPath = "";
				}
			}
			finally
			{
				if (dataAdapter1 != null)
					dataAdapter1.Dispose();
			}
			string strErrMessag = "";
			// A missing directory gives one of two messages: the invalid-URL text for an empty
			// path, or the folder text naming the path for anything else. Both cases return false.
			if (!System.IO.Directory.Exists(AnpwebMasterPath))
			{
				strErrMessag = "";
				if (Operators.CompareString(AnpwebMasterPath, "", false) == 0)
				{
					strErrMessag = MessageData.msgInvalidAnpwebUrl;
				}
				else
				{
					strErrMessag = MessageData.msgFailDetectAnpwebFolder + AnpwebMasterPath + MessageData.MsgExistingPathDetectionCancel;
				}
				MessageBox.Show(strErrMessag, MessageData.MsgCautionTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return false;
			}

			bool bBan = false;
			try
			{
				System.IO.FileStream fsExec = null;
				try
				{
					// Failures to create the marker file are swallowed, and the Exists polling
					// below decides the outcome.
					fsExec = System.IO.File.Create(AnpwebMasterPath + "\\" + ConstantData.FILENAME_EXEC);
				}
				catch (Exception)
				{
				}
				finally
				{
					if (fsExec != null)
					{
						fsExec.Close();
						fsExec.Dispose();
						fsExec = null;
					}
				}
				Application.DoEvents();

				// Polls at most 10 times, for i from 0 to 9, sleeping 100 ms after each miss, so
				// it waits about one second. DoEvents keeps the form responsive meanwhile. Once
				// the marker is seen it is deleted and write access counts as proven.
				int i = 0;
				do
				{
					if (System.IO.File.Exists(AnpwebMasterPath + "\\" + ConstantData.FILENAME_EXEC))
					{
						bBan = true;
						// bBan is set before Delete, so a failing Delete lands in the catch below
						// and resets it to false.
						System.IO.File.Delete(AnpwebMasterPath + "\\" + ConstantData.FILENAME_EXEC);
						break;
					}
					else
					{
						System.Threading.Thread.Sleep(100);
						Application.DoEvents();
					}
					i = checked(i + 1);
				} while (i <= 9);
			}
			catch (Exception)
			{
				bBan = false;
			}
			if (bBan == false)
			{
				strErrMessag = MessageData.msgFailDetectAnpwebFolder + AnpwebMasterPath + MessageData.msgAuthorityFail;
				MessageBox.Show(strErrMessag, MessageData.MsgAnpwebErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return false;
			}
			else
			{
				try
				{
					//出力情報およびそのコピーのパスの文字列が同じだった場合は出力情報と同名ファイルが存在するのでコピーを作成しない
					if (Operators.CompareString(strClassDBPath, AnpwebMasterPath, false) != 0)
					{
						string strSrcFilePath = System.IO.Path.GetFullPath(strClassDBPath + @"\" + strGetWebFilename);
						string strDistFilePath = System.IO.Path.GetFullPath(AnpwebMasterPath + @"\" + strGetWebFilename);

						if (System.IO.File.Exists(strDistFilePath))
						{
							//保存先と別名に同一ファイルが存在していた場合はキャンセル又は別名で進む
							DialogOverWrite dlg = new DialogOverWrite(strSrcFilePath, AnpwebMasterPath);
							// Alias copies under the dialog's new name without overwrite, so a
							// clash with that name throws into the catch. OverWrite replaces the
							// existing file, and Cancel returns false. Any other dialog result
							// also leaves blnResult false.
							switch (dlg.ShowDialog(this))
							{
								case DialogOverWrite.Result.Alias:
									strGetWebFilename = dlg.NewFileName;
									strDistFilePath = System.IO.Path.GetFullPath(AnpwebMasterPath + @"\" + strGetWebFilename);
									System.IO.File.Copy(strSrcFilePath, strDistFilePath);
									blnResult = true;
									break;
								case DialogOverWrite.Result.OverWrite:
									System.IO.File.Copy(strSrcFilePath, strDistFilePath, true);
									blnResult = true;
									break;
								case DialogOverWrite.Result.Cancel:
									blnResult = false;
									break;
								default:
									break;
							}
						}
						else
						{
							System.IO.File.Copy(strSrcFilePath, strDistFilePath);
							blnResult = true;
						}
					}
					else
					{
						blnResult = true;
					}
				}
				catch (Exception ex)
				{
					blnResult = false;
					MessageBox.Show(MessageData.msgFailCopyAnpwebFile + ex.Message, MessageData.MsgAnpwebCopyErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				}
				return blnResult;
			}
		}

		/// <summary>
		/// Inserts one image row for targetImageID, storing the escaped name, the escaped file
		/// path, the current timestamp and a display order one past the highest existing one. The
		/// five informational columns are stored as empty strings. Any exception, including a SQL
		/// error, yields false with no message.
		/// </summary>
		internal bool GetWebPageFilePath(string FilePath, int targetImageID, string strName)
		{
			bool blnResult = false;
			try
			{
				//画像テーブルのシステムIDを取得
				int MySysId = CurrentKarte.SystemId;

				string uname = "";
				string hname = "";
				string stf_name = "";
				string treatitem = "";
				string ct_num = "";

				// Stays 1 when no image rows exist yet for this ID.
				int order_disp = 1;

				string[] strSQL = new string[5];
				strSQL[0] = SQL.SELECT_DISPLAYORDER_FROM;
				strSQL[1] = DbCommon.TBL_IMAGES;
				strSQL[2] = SQL.SQL_WHERE_PETDATA_ID_O_CONSULTHISTORYID;
				strSQL[3] = Conversions.ToString(targetImageID);
				strSQL[4] = SQL.SQL_SENTENCE_END;

				//表示順序を取得
				SqlDataAdapter da = new SqlDataAdapter(string.Concat(strSQL), DbCommon.ConnectionString);
				try
				{
					DataTable dtImages = new DataTable();
					da.Fill(dtImages);
					// Sorts by the constant order expression and takes the first row plus one.
					// With a descending sort, existing orders 1, 2 and 5 give 6.
					DataRow[] drImages = dtImages.Select(null, ConstantData.SqlImages_DISPLAYORDER_IS_DESC);
					if (drImages.Length > 0)
					{
						// The checked add throws an OverflowException at int.MaxValue, which the
						// outer catch turns into false.
						order_disp = checked(Conversions.ToInteger(drImages[0][ConstantData.TBL_IMAGES_DISPLAYORDER]) + 1);
					}
				}
				finally
				{
					if (da != null)
						da.Dispose();
				}

				StringBuilder sb = new StringBuilder();
				//基本文
				sb.Append(SQL.SQL_INSERT_INTO + DbCommon.TBL_IMAGES);
				sb.Append(ConstantData.SqlImages_INSERT_COLUMN_START);
				sb.Append(ConstantData.SqlImages_INSERT_COLUMN_01);
				sb.Append(ConstantData.SqlImages_INSERT_COLUMN_02);
				sb.Append(ConstantData.SqlImages_INSERT_COLUMN_03);
				sb.Append(ConstantData.SqlImages_INSERT_COLUMN_04);
				sb.Append(ConstantData.SqlImages_INSERT_COLUMN_05);
				sb.Append(ConstantData.SqlImages_INSERT_COLUMN_06);
				sb.Append(ConstantData.SqlImages_INSERT_COLUMN_07);
				sb.Append(ConstantData.SqlImages_INSERT_COLUMN_08);
				sb.Append(ConstantData.SqlImages_INSERT_COLUMN_09);
				sb.Append(ConstantData.SqlImages_INSERT_COLUMN_10);
				//カラムの数とバリュー数を合わせないとエラーになります
				sb.Append(ConstantData.SqlImages_INSERT_VALUES_START);
				sb.Append(MySysId);
				sb.Append(SQL.SQL_COMMA + Conversions.ToString(targetImageID));
				// Only the name and the file path are escaped. The other quoted values are empty
				// strings or a formatted date.
				sb.Append(ConstantData.SQL_COMMA_QUOTE + EscapeSqlQuote(strName) + ConstantData.SQL_QUOTE);
				sb.Append(ConstantData.SQL_COMMA_QUOTE + uname + ConstantData.SQL_QUOTE);
				sb.Append(ConstantData.SQL_COMMA_QUOTE + hname + ConstantData.SQL_QUOTE);
				sb.Append(ConstantData.SQL_COMMA_QUOTE + stf_name + ConstantData.SQL_QUOTE);
				sb.Append(ConstantData.SQL_COMMA_QUOTE + treatitem + ConstantData.SQL_QUOTE);
				sb.Append(ConstantData.SQL_COMMA_QUOTE + ct_num + ConstantData.SQL_QUOTE);
				sb.Append(SQL.SQL_COMMA + Conversions.ToString(order_disp));
				sb.Append(ConstantData.SQL_COMMA_QUOTE + EscapeSqlQuote(FilePath) + ConstantData.SQL_QUOTE);
				sb.Append(ConstantData.SQL_COMMA_QUOTE + DateAndTime.Now.ToString(ConstantData.SQL_DATE_FORMAT_DATETIME) + ConstantData.SQL_QUOTE);
				sb.Append(")");
				//ここまでバリュー

				SqlConnection Conn = new SqlConnection(DbCommon.ConnectionString);
				try
				{
					Conn.Open();

					//実行
					SqlCommand cmd = Conn.CreateCommand();
					cmd.CommandText = sb.ToString();
					cmd.ExecuteNonQuery();
				}
				finally
				{
					if (Conn != null)
						Conn.Dispose();
				}

				blnResult = true;
			}
			catch (Exception)
			{
				blnResult = false;
			}
			return blnResult;
		}

		/// <summary>
		/// Doubles each apostrophe so the value stays inside its SQL literal, turning O'Neil into
		/// O''Neil. Null is returned as null, and concatenating null adds nothing.
		/// </summary>
		private static string EscapeSqlQuote(string value)
		{
			return value == null ? null : value.Replace("'", "''");
		}

		/// <summary>
		/// Disposes any earlier menu first, so ImageDataMenu holds at most one menu. The clicked
		/// image control is stored in Tag so the click handler knows which control to open, and the
		/// menu appears at the cursor.
		/// </summary>
		private void OnUserCtrlImageDataMouseRightButtonClick(object sender, EventArgs e)
		{
			UserCtrlImageData ctrlUserCtrlImageDataSend = (UserCtrlImageData)sender;

			if (ImageDataMenu != null)
			{
				ImageDataMenu.Dispose();
				ImageDataMenu = null;
			}

			ImageDataMenu = new ContextMenuStrip();
			ImageDataMenu.ItemClicked += OnClickMenuItem;
			ToolStripItem tsi = ImageDataMenu.Items.Add(ConstantData.Title_Image_ContextOpen);
			tsi.Name = ConstantData.CallEventType_ContextOpen;
			ImageDataMenu.Tag = ctrlUserCtrlImageDataSend;

			Point pnt = Cursor.Position;
			ImageDataMenu.Show(pnt);
		}

		/// <summary>
		/// Only the item whose Name matches the open event type calls HistoryDisp. The menu is
		/// disposed after any click.
		/// </summary>
		private void OnClickMenuItem(object sender, ToolStripItemClickedEventArgs e)
		{
			if (ImageDataMenu != null)
			{
				UserCtrlImageData ctrlUC = (UserCtrlImageData)ImageDataMenu.Tag;

				string clickedItemType = e.ClickedItem.Name;

				if (Operators.CompareString(clickedItemType, ConstantData.CallEventType_ContextOpen, false) == 0)
				{
					HistoryDisp(ctrlUC);
				}

				ImageDataMenu.Dispose();
				ImageDataMenu = null;
			}
		}

		private bool ImageFilePreprocessing()
		{
			// Always returns false.
			bool blnResult = false;
			return blnResult;
		}

		/// <summary>
		/// Treats the sender control's Name as a file name under the movie path. A missing file
		/// shows its full path in a warning; otherwise Process.Start opens the file with its
		/// associated program.
		/// </summary>
		private void PathDirectProcessing(object sender, EventArgs e)
		{
			string strTargetFilename = ((Control)sender).Name.ToString();
			string strFileFullPath = System.IO.Path.GetFullPath(CommonUtility.GetMoviePath() + @"\" + strTargetFilename);
			if (!System.IO.File.Exists(strFileFullPath))
			{
				string strTemp = MessageData.msgFileDoesnotExist + strFileFullPath + MessageData.msgContactAdmin;
				MessageBox.Show(strTemp, MessageData.MsghkfrAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}
			Process.Start(strFileFullPath);
		}

		private void ProcessingToPathDirect(object sender, EventArgs e)
		{
			string strTargetFilename = ((Control)sender).Name.ToString();
			// The x-ray path is built under the treatment data directory without GetFullPath, so
			// the message shows it exactly as concatenated.
			string strTargetPath = DbCommon.PATH_DATA_TREATMENT_DIR + @"\xray\" + strTargetFilename;
			if (!System.IO.File.Exists(strTargetPath))
			{
				string strTemp = MessageData.msgXrayFileDoesnotExist + strTargetPath + MessageData.msgContactAdmin;
				MessageBox.Show(strTemp, MessageData.MsghkfrAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}
			Process.Start(strTargetPath);
		}

		private void OnNextDataList(object sender, EventArgs e)
		{
			// Only enables the timer; no list movement happens in this handler.
			TimerImgDataList_Next.Enabled = true;
			return;
		}

		private void OnPrevDataList(object sender, EventArgs e)
		{
			// Only enables the previous-page timer, mirroring OnNextDataList.
			TimerImgDataList_Prev.Enabled = true;
			return;
		}

		/// <summary>
		/// Re-runs all three layout routines on every resize, in this order.
		/// </summary>
		private void OnResize1(object sender, EventArgs e)
		{
			//常にサイズを固定
			FlowLayoutPanelResize();
			ImageDataListResize();
			NavigationButtonsResize();
		}

		/// <summary>
		/// Returns true when SELECT 1 finds an images row for systemId. With no row ExecuteScalar
		/// yields null, and VB comparison treats that as 0, so 0 &gt; 0 is false. Query errors are
		/// swallowed and also give false.
		/// </summary>
		private bool ExistsImage(int systemId)
		{
			bool blnResult = false;

			SqlConnection conn = new SqlConnection(DbCommon.ConnectionString);
			try
			{
				string[] strSQL = new string[5];
				strSQL[0] = SQL.SELECT_1_FROM;
				strSQL[1] = DbCommon.TBL_IMAGES;
				strSQL[2] = SQL.SQL_WHERE_PETDATA_ID_O_SYSTEM_ID;
				strSQL[3] = Conversions.ToString(systemId);
				strSQL[4] = SQL.SQL_SENTENCE_END;

				SqlCommand cmd = new SqlCommand(string.Concat(strSQL), conn);
				try
				{
					conn.Open();
					blnResult = Operators.ConditionalCompareObjectGreater(cmd.ExecuteScalar(), 0, false);
				}
				catch (Exception)
				{
				}
				finally
				{
					conn.Close();
				}
			}
			finally
			{
				if (conn != null)
					conn.Dispose();
			}

			return blnResult;
		}

		private void OnWebBrowserMouseDown(object sender, EventArgs e)
		{
			// Each mouse down flips visibility, so two presses restore the original state.
			ImagePageBrowser.Visible = !ImagePageBrowser.Visible;
			ImagePageBrowser.BringToFront();
		}

		/// <summary>
		/// After each page load, hooks the click handler on every element with the configured tag
		/// name and then appends a transparent-background style to the body. Removing the handler
		/// before adding it keeps an element from being subscribed twice if it is seen again.
		/// </summary>
		private void OnWebBrowserDocumentCompleted(object sender, WebBrowserDocumentCompletedEventArgs e)
		{
			string displayText = ConstantData.HTML_Element_Tagname;
			HtmlElementCollection elms = ImagePageBrowser.Document.GetElementsByTagName(displayText);
			foreach (HtmlElement elm in elms)
			{
				elm.Click -= OnWebBrowserElementClick;
				elm.Click += OnWebBrowserElementClick;
			}

			HtmlElement elm2 = ImagePageBrowser.Document.Body;
			elm2.Style += ConstantData.HTML_Background_Color_Transparent;
		}

		private void OnWebBrowserElementClick(object sender, EventArgs e)
		{
			try
			{
				HtmlElement srcBtn = (HtmlElement)sender;
				if (srcBtn == null)
				{
					return;
				}

				string msgtag = srcBtn.GetAttribute(ConstantData.HTML_Element_Sendmessage);
				// The element's message attribute must split into at least three parts: command,
				// kind and an integer value. Too few parts, or a value that is not a number,
				// throws, and the catch below turns the click into a no-op.
				string[] format = Strings.Split(msgtag, ConstantData.HTML_EventKey, -1, CompareMethod.Binary);
				string cmd = format[0];
				string eventKey = format[1];
				string value = format[2];

				// Kinds are compared in order with binary comparison and the first match wins. A
				// kind matching none of the branches does nothing.
				if (Operators.CompareString(eventKey, SoapKind, false) == 0)
				{
					MovewebPageScrollEx(cmd, Conversions.ToInteger(value));
				}
				else if (Operators.CompareString(eventKey, CommentKind, false) == 0)
				{
					MoveWebPageScroll(cmd, Conversions.ToInteger(value));
				}
				else if (Operators.CompareString(eventKey, BloodExamKind, false) == 0)
				{
					UpdateImageJpgLoad(cmd, Conversions.ToInteger(value), RetrieveExaminationEvent());
				}
				else if (Operators.CompareString(eventKey, FilaExamKind, false) == 0)
				{
					MovejpgPageScrollEx(cmd, Conversions.ToInteger(value));
				}
				else if (Operators.CompareString(eventKey, NekoExamKind, false) == 0)
				{
					MovejpgPageScroll(cmd, Conversions.ToInteger(value));
				}
				else if (Operators.CompareString(eventKey, NyoExamKind, false) == 0)
				{
					ExecuteCreateXray(cmd, Conversions.ToInteger(value));
				}
				else if (Operators.CompareString(eventKey, BenExamKind, false) == 0)
				{
					ExecuteWebKarte(cmd, Conversions.ToInteger(value));
				}
				else if (Operators.CompareString(eventKey, VacKind, false) == 0)
				{
					ExecutePlanDisp(cmd, Conversions.ToInteger(value));
				}
				else if (Operators.CompareString(eventKey, FilaKind, false) == 0)
				{
					ExecuteCeiteDisp(cmd, Conversions.ToInteger(value));
				}
				else if (Operators.CompareString(eventKey, NomiKind, false) == 0)
				{
					ExecuteHoukaDisp(cmd, Conversions.ToInteger(value));
				}
				else if (Operators.CompareString(eventKey, KyokenKind, false) == 0)
				{
					ExecuteSaison(cmd, Conversions.ToInteger(value));
				}
			}
			catch (Exception)
			{
				// ignored
			}
		}

		/// <summary>
		/// Acts only while the browser exists and is visible. It hides the browser, rewrites the
		/// page file from the top template, the body for pageIndex and the end fragment, then
		/// navigates to that file. The browser is shown again even when building or writing the
		/// page fails.
		/// </summary>
		private void OnPageTurnLeft(int pageIndex)
		{
			if (ImagePageBrowser == null)
				return;

			if (!ImagePageBrowser.Visible)
				return;

			ImagePageBrowser.Visible = false;

			try
			{
				var bodyText = new StringBuilder();
				bodyText.Append(GetHtmlResultKantaiImageTop());
				bodyText.Append(BindEntireImage(pageIndex));
				bodyText.Append(GetEntireImageAreaEnd());
				// Passing false overwrites the file instead of appending to it, and the text is
				// written in Shift_JIS.
				using (var sw = new System.IO.StreamWriter(ImagePageFile, false, System.Text.Encoding.GetEncoding(ConstantData.Shift_JIS)))
				{
					sw.Write(bodyText.ToString());
				}

				ImagePageBrowser.Url = new Uri(ImagePageFile);
			}
			catch (Exception ex)
			{
				MessageBox.Show(MessageData.msgFailSearchImageJpg + ex.Message, MessageData.MsgCheckupResult, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
			ImagePageBrowser.Visible = true;
		}

		/// <summary>
		/// Reads the top template from the first HTML settings row and replaces its width
		/// placeholder with a width wrapped in ScriptOpenTag on both sides. An exact APPSIZE of
		/// 1.25f selects the zoomed width; any other value selects the normal width. An empty
		/// settings table throws.
		/// </summary>
		private string GetHtmlResultKantaiImageTop()
		{
			var result = "";
			var dataAdapter = new SqlDataAdapter(SQL.SELECT_TOP_1 + DbCommon.TBL_HTML_SETTING + SQL.SQL_SENTENCE_END, DbCommon.MasterConnectionString);
			try
			{
				var dataTable = new DataTable();
				dataAdapter.Fill(dataTable);
				result = Conversions.ToString(dataTable.Rows[0][ConstantData.HtmlTopPetCheckupResultImageKantai]);
				if (MDIParentStart.APPSIZE == 1.25f)
				{
					result = result.Replace(ConstantData.HtmlTopPetCheckupResultSettingWidth, ConstantData.ScriptOpenTag + DbCommon.HtmlWidthZoom125 + ConstantData.ScriptOpenTag);
				}
				else
				{
					result = result.Replace(ConstantData.HtmlTopPetCheckupResultSettingWidth, ConstantData.ScriptOpenTag + DbCommon.HtmlWidthNormal + ConstantData.ScriptOpenTag);
				}
			}
			finally
			{
				if (dataAdapter != null)
					dataAdapter.Dispose();
			}
			return result;
		}

		private string GetEntireImageAreaEnd()
		{
			var result = "";

			var dataAdapter = new SqlDataAdapter(SQL.SELECT_TOP_1_IMAGE_AREA_END + DbCommon.TBL_HTML_SETTING + SQL.SQL_SENTENCE_END, DbCommon.MasterConnectionString);
			try
			{
				var dataTable = new DataTable();
				dataAdapter.Fill(dataTable);
				// An empty settings table makes Rows[0] throw after the adapter is disposed.
				result = Conversions.ToString(dataTable.Rows[0][ConstantData.HtmlTopPetImageArea]);
			}
			finally
			{
				if (dataAdapter != null)
					dataAdapter.Dispose();
			}
			return result;
		}

		/// <summary>
		/// pageIndex is used as the consult history ID in the WHERE clause. If no row matches, an
		/// empty string is returned, so the page holds only the top and end fragments. Otherwise
		/// the header, images, page list and bottom are appended in that order.
		/// </summary>
		private string BindEntireImage(int pageIndex)
		{
			StringBuilder sb = new StringBuilder();

			//健康診断結果データ
			DataTable dtHistory = new DataTable();

			string[] strSQL = new string[5];
			strSQL[0] = SQL.SELECT_STAR_FROM;
			strSQL[1] = DbCommon.TBL_CONSULT_HISTORY;
			strSQL[2] = SQL.SQL_WHERE_PETDATA_ID_O_CONSULTHISTORYID;
			strSQL[3] = Conversions.ToString(pageIndex);
			strSQL[4] = SQL.SQL_SENTENCE_END;

			//健康診断結果データを取得
			SqlDataAdapter dataAdapter = new SqlDataAdapter(string.Concat(strSQL), DbCommon.ConnectionString);
			try
			{
				dataAdapter.Fill(dtHistory);
			}
			finally
			{
				if (dataAdapter != null)
					dataAdapter.Dispose();
			}

			if (dtHistory.Rows.Count > 0)
			{
				DataRow drHistory = dtHistory.Rows[0];

				// A DBNull AllImages becomes "". Splitting "" yields a list with one empty entry
				// rather than an empty list.
				string allImages = !Information.IsDBNull(drHistory[ConstantData.TBL_CONSULT_HISTORY_AllImages]) ? Conversions.ToString(drHistory[ConstantData.TBL_CONSULT_HISTORY_AllImages]) : "";

				List<string> imageList = new List<string>(Strings.Split(allImages, ConstantData.HTML_FileToHandedOverStoreImages, -1, CompareMethod.Binary));

				sb.Append(BuildImageAreaHeader(drHistory));
				sb.Append(BindImageToArea(imageList));
				sb.Append(BindImagePageList(imageList));
				sb.Append(GetHtmlResultKantaiImageBtm(imageList));
			}

			return sb.ToString();
		}
	}
}
