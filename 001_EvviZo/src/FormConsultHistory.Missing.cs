using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;

namespace EvviZo
{
	public partial class FormConsultHistory : System.Windows.Forms.Form
	{
		// Members the other pieces of the class call; each names its callers. Those that throw
		// NotSupportedException refuse the call.

		// DialogEkarteAccount_SelectSpec.btn_new_Click, DialogEkarteAccount_SelectSpec.btn_add_Click (may the karte billing add or edit a spec)
		internal bool sub_check_active_chart_num_in_error_status()
		{
			// The spec may be added or edited unless another PC holds it.
			return LockCheckAnotherLock();
		}

		// FilariaExamEdit_Click, EditFilaExam: the filaria exam's edit opens on its row of the pet's filaria
		// exams (FilaExamTable), with the dialog's constructor for a saved exam
		private void OpenFilaExamEdit(int p0)
		{
			System.Data.DataRow[] rows = FilaExamTable.Select(Texts.FilterFilaExam + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(p0));
			if (rows.Length > 0)
			{
				using (DialogFilariaExamAdd dialog = new DialogFilariaExamAdd(CurrentKarte.w, rows[0]))
				{
					dialog.ShowDialog(this);
				}
			}
		}

		// AddKyoken
		private bool HasKyokenOn(string p0)
		{
			return HasConsultItemOn((string)global::g.kk.anpq(), p0);
		}

		// OnGraphRequested
		private void ShowGraphPanel(bool p0)
		{
			graphPanel.Visible = p0;
		}

		// E
		private void __n46962826b2e1c7df519fc55d(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.__n46962826b2e1c7df519fc55d");
		}

		// PrintBloodCertificate
		private void __nef2d127de37b942baad06145(string p0)
		{
			throw new NotSupportedException("FormConsultHistory.__nef2d127de37b942baad06145");
		}

		// FilariaAddEdit_FormClosing: a heartworm record entered is saved on its consult day with the insert
		// BuildFilariaSql makes; no piece writes an edit's changes, so an edit saves nothing (-1)
		private int SaveFilariaEntry(EvviZo.DialogFilariaAddEdit p0)
		{
			if (!p0.m_is_registered)
			{
				return -1;
			}
			return AddConsultItem(p0.m_consult_date, (string)global::g.kk.anpv(), historyId => BuildFilariaSql(p0, historyId));
		}

		// NomiAddEdit_FormClosing, which bound to DispThumbnails(object) without it: a flea record
		// entered is saved on its consult day with the insert BuildNomiSql makes; no piece writes
		// an edit's changes
		private void SaveNomiEntry(EvviZo.DialogNomiAddEdit p0)
		{
			if (p0.is_registered)
			{
				AddConsultItem(p0.m_consult_date, (string)global::g.kk.anpt(), historyId => BuildNomiSql(p0, historyId));
			}
		}

		// KyokenAddEdit_FormClosing: a rabies entry closed without saving (exb) saved nothing (-1); no piece writes a saved one
		private int SaveKyokenEntry(EvviZo.DialogKyokenAddEdit p0)
		{
			if (!p0.RecordSaved)
			{
				return -1;
			}
			throw new NotSupportedException("FormConsultHistory.SaveKyokenEntry");
		}

		// FilariaExamAdd_FormClosing: the filaria exam entered is saved on its day with the insert BuildFilaExamSql builds
		private int SaveFilaExamEntry(EvviZo.DialogFilariaExamAdd p0)
		{
			return AddConsultItem(p0.m_fila_exam_date, (string)global::g.kk.anqn(), historyId => BuildFilaExamSql(p0, historyId) + (string)global::g.kk.yyi());
		}

		// NekoExamAdd_FormClosing: the cat exam entered is saved on its day with the insert BuildNekoExamSql builds
		private int SaveNekoExamEntry(EvviZo.DialogNekoExamAdd p0)
		{
			return AddConsultItem(p0.neko_exam_date, (string)global::g.kk.anqj(), historyId => BuildNekoExamSql(p0, historyId));
		}

		// NyoExamAddEdit_FormClosing
		private int SaveNyoExamEntry(EvviZo.DialogNyoExamAddEdit p0)
		{
			throw new NotSupportedException("FormConsultHistory.SaveNyoExamEntry");
		}

		// a
		private int a(string p0, System.Data.SqlClient.SqlCommand p1)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// PrintBloodCertificate
		private C1.C1Report.C1Report MakeBloodCertificate(string p0, EvviZo.DialogPrintSettingBloodCerti p1)
		{
			throw new NotSupportedException("FormConsultHistory.MakeBloodCertificate");
		}

		// PrintBenCertificate, PrintNyoCertificate, PrintNyoBenCertificate: the urine or stool certificate
		// is printed with the printer, paper, orientation and colour its print setting chose, centred
		// by the setting's margins (two copies when the duplicate is checked)
		private void PrintCertificate(EvviZo.DialogPrintSettingCertiNyoBen p0, C1.C1Report.C1Report p1)
		{
			PrintCertificate(p1, p0.lbl_prt_name.Text, p0.name_papersize, p0.m_pp_kbn, p0.string_idx, p0.string_source, document => p0.GetReportMargins(document, p1), p0.cbx_print_dupe.Checked);
		}

		// HandleFilaExamLink, HandleNekoExamLink, HandleNyoExamLink, HandleBenExamLink
		private void PrintLabel(EvviZo.FormConsultHistory.ConsultTypeEnum p0, int p1)
		{
			// The label print of the record (LabelLink), as the other records' dispatchers have it.
			switch (p0)
			{
				case ConsultTypeEnum.Vac:
					printVaccineLabel(p1);
					break;
				case ConsultTypeEnum.Fila:
					printFilariaLabel(p1);
					break;
				case ConsultTypeEnum.Nomi:
					printNomiLabel(p1);
					break;
				case ConsultTypeEnum.Kyoken:
					printKyotuLabel(p1);
					break;
				case ConsultTypeEnum.FilaExam:
					PrintFilaExamLabel(p1);
					break;
				case ConsultTypeEnum.NekoExam:
					PrintNekoExamLabel(p1);
					break;
				case ConsultTypeEnum.NyoExam:
					PrintNyoExamLabel(p1);
					break;
				case ConsultTypeEnum.BenExam:
					PrintBenExamLabel(p1);
					break;
				default:
					throw new NotSupportedException("FormConsultHistory.PrintLabel");
			}
		}

		// Accessors.OnKensaDialogClosing: the blood exam's edit saved; no piece writes an edit's changes (without this
		// member the call bound to DispThumbnails(object))
		private void SaveBloodExamEdit(EvviZo.DialogKensaAddEdit p0)
		{
			throw new NotSupportedException("FormConsultHistory.SaveBloodExamEdit");
		}

		// MoveToImageFolder
		private int GetNextImageId(int p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.GetNextImageId");
		}

		// ProcessBloodExamHistory
		private void a(string p0, int p1)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// EditVitalSign
		private void a(System.Data.SqlClient.SqlCommand p0, EvviZo.DataSet_Vital p1)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// PrintBloodCertificate, PrintBloodHistoryCertificate: the blood exam's report goes to the print
		// setting's preview when it asked for one (m_isPreview), else to its printer
		private void PrintCertificate(EvviZo.DialogPrintSettingBloodCerti p0, C1.C1Report.C1Report p1)
		{
			if (p0.m_isPreview)
			{
				p0.ShowPreview(p1);
				return;
			}
			PrintCertificate(p1, p0.PrinterName, p0.m_paperName, p0.m_sourceName, p0.m_landscape, p0.m_color, document => p0.GetPrintMargins(document, p1), p0.cbx_print_dupe.Checked);
		}

		/// <summary>
		/// Prints a certificate's report as the karte prints the certificates (see
		/// PrintCertificate(FormPrintSettingCertificate, ...)): on the printer, paper, tray, orientation and colour
		/// chosen, with the margins the print setting gives for the page; a failure is told in a message.
		/// </summary>
		private void PrintCertificate(C1.C1Report.C1Report report, string printer, string paper, string source, string landscape, string color, Func<System.Drawing.Printing.PrintDocument, System.Drawing.Printing.Margins> margins, bool duplicate)
		{
			try
			{
				System.Drawing.Printing.PrintDocument document = report.Document;
				document.PrinterSettings.PrinterName = printer;
				System.Drawing.Printing.PageSettings page = document.DefaultPageSettings;
				foreach (System.Drawing.Printing.PaperSize size in document.PrinterSettings.PaperSizes)
				{
					if (size.PaperName == paper)
					{
						page.PaperSize = size;
					}
				}
				foreach (System.Drawing.Printing.PaperSource tray in document.PrinterSettings.PaperSources)
				{
					if (tray.SourceName == source)
					{
						page.PaperSource = tray;
					}
				}
				page.Landscape = landscape == (string)global::g.kk.abpn();
				page.Color = color == (string)global::g.kk.abpn();
				page.Margins = margins(document);
				document.PrinterSettings.Copies = (short)(duplicate ? 2 : 1);
				document.Print();
			}
			catch (Exception ex)
			{
				MessageBox.Show((string)global::g.kk.aemh() + ex.Message, (string)global::g.kk.aemi(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
		}

		// MakeBenCertificate, MakeNyoCertificate
		private void a(C1.C1Report.C1Report p0, string p1, EvviZo.DialogPrintSettingCertiNyoBen p2)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// PrintBloodCertificate
		private C1.C1Report.C1Report MakeBloodCertificate(string p0, EvviZo.DialogPrintSettingBloodCerti p1, int p2, int p3)
		{
			throw new NotSupportedException("FormConsultHistory.MakeBloodCertificate");
		}

		// BindEntireImage
		private string BindImagePageList(System.Collections.Generic.List<string> p0)
		{
			throw new NotSupportedException("FormConsultHistory.BindImagePageList");
		}

		// BindEntireImage
		private string BindImageToArea(System.Collections.Generic.List<string> p0)
		{
			throw new NotSupportedException("FormConsultHistory.BindImageToArea");
		}

		// BindEntireImage
		private string BuildImageAreaHeader(System.Data.DataRow p0)
		{
			throw new NotSupportedException("FormConsultHistory.BuildImageAreaHeader");
		}

		// AddHistoryItem
		private object c(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.c");
		}

		// exportConsultCertificate, exportMemo_VaccineV2, exportConsultCertificateFilaria, exportMemoFilaria, exportConsultCertificateNomi, exportMemoNomi, exportConsultCertificateKyoken, exportMemoKyoken: the record's check before a prevention record's
		// edit or delete is the exams' check (CheckRequestState)
		private bool checkConsultCertificateOutput(EvviZo.FormConsultHistory.ConsultTypeEnum p0, int p1, ref string p2)
		{
			return CheckRequestState(p0, p1, ref p2);
		}

		// FormClosed_Chushi_AdviceSave,
		private bool CheckIsConsultDate(string p0, string p1)
		{
			if (p0 == "fila_exam")
			{
				return HasFilaExamOn(p1);
			}
			if (p0 == "neko_exam")
			{
				return HasNekoExamOn(p1);
			}
			if (p0 == "nyo_exam")
			{
				return HasConsultItemOn((string)global::g.kk.anqg(), p1);
			}
			if (p0 == "ben_exam")
			{
				return HasConsultItemOn((string)global::g.kk.anqd(), p1);
			}
			return false;
		}

		// checkMemoTarget
		private bool checkMemoFilaria(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoFilaria");
		}

		// checkMemoTarget
		private bool checkMemoKyoken(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoKyoken");
		}

		// checkMemoTarget
		private bool checkMemoNomi(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoNomi");
		}

		// checkMemoTarget
		private bool checkMemoType1(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoType1");
		}

		// checkMemoTarget
		private bool checkMemoType2(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoType2");
		}

		// checkMemoTarget
		private bool checkMemoType3(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoType3");
		}

		// checkMemoTarget
		private bool checkMemoType4(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoType4");
		}

		// checkMemoTarget
		private bool checkMemoType5(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoType5");
		}

		// checkMemoTarget
		private bool checkMemoType6(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoType6");
		}

		// checkMemoTarget
		private bool checkMemoVaccine(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoVaccine");
		}

		// FormClosed_add_NewNomi, FormClosed_Chushi_AdviceSave
		private bool CheckSelectedDate(string p0)
		{
			return EnsureConsultHistory(p0);
		}

		// UpdateVitalCommand
		private void checkUpdateOrInsertDetial(EvviZo.DataSet_Vital p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkUpdateOrInsertDetial");
		}

		// OptionButton_CheckedChanged
		private void ClearHistoryView()
		{
			throw new NotSupportedException("FormConsultHistory.ClearHistoryView");
		}

		// PicBox_Click
		private void ClearImageSelection()
		{
			throw new NotSupportedException("FormConsultHistory.ClearImageSelection");
		}

		// ImagePaneMenu_ItemClicked
		private void copyPic(EvviZo.UserCtrlImagePane p0)
		{
			throw new NotSupportedException("FormConsultHistory.copyPic");
		}

		// exportConsultCertificate: the vaccine record's edit opens on its saved row, as VaccineEdit_Click
		// opens it
		private void createHeartGuardFirstSettingToolStripMenuItem(int p0)
		{
			System.Data.DataTable table = new System.Data.DataTable();
			using (System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(global::g.kk.ypv() + global::w.ac.TBL_VACCINE + global::g.kk.acgt() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(p0) + global::g.kk.yqa(), global::w.ac.ConnectionString1))
			{
				adapter.Fill(table);
			}
			System.Data.DataRow row = table.Rows[0];
			frm_vac_edit = new EvviZo.DialogVaccineAddEdit(CurrentKarte, row, Microsoft.VisualBasic.CompilerServices.Operators.CompareString(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string)global::g.kk.ajkr()]), global::w.ac.pf, false) == 0);
			frm_vac_edit.ShowDialog(this);
		}

		// exportConsultCertificateKyoken: the rabies record's edit (OpenKyokenEdit)
		private void createHeartGuardFirstSettingToolStripMenuItem_Kyoken(int p0)
		{
			OpenKyokenEdit(p0);
		}

		// exportConsultCertificateFilaria: the heartworm record's edit (OpenFilariaEdit)
		private void createHeartGuardFirstSettingToolStripMenuItemFilaria(int p0)
		{
			OpenFilariaEdit(p0);
		}

		// exportConsultCertificateNomi: the flea record's edit (OpenNomiEdit)
		private void createHeartGuardFirstSettingToolStripMenuItemNomi(int p0)
		{
			OpenNomiEdit(p0);
		}

		// DialogBenExamAddEdit_Closing: the stool exam just saved gets its certificate's print setting, as its record's
		// link offers it (OpenBenExamCertificateSetting)
		private void displayBenCurrent(int p0)
		{
			OpenBenExamCertificateSetting(p0);
		}

		// confLock, selectchange_db
		private void DispRegDatetime()
		{
			throw new NotSupportedException("FormConsultHistory.DispRegDatetime");
		}

		// HeadingLink_Click's copy OnWebBrowserElementClick: the filaria's links go to its dispatcher HandleFilariaLink
		private void ExecuteCeiteDisp(string p0, int p1)
		{
			HandleFilariaLink(p0, p1);
		}

		// HeadingLink_Click's copy OnWebBrowserElementClick: the urine exam's links go to its dispatcher HandleNyoExamLink
		private void ExecuteCreateXray(string p0, int p1)
		{
			HandleNyoExamLink(p0, p1);
		}

		// HeadingLink_Click's copy OnWebBrowserElementClick: the flea's links go to its dispatcher HandleNomiLink
		private void ExecuteHoukaDisp(string p0, int p1)
		{
			HandleNomiLink(p0, p1);
		}

		// exportMemoMainLogic: the record of the kind is deleted and taken off its consult's items
		// (RemoveHistoryItem)
		private void executeMemo(string p0, int p1)
		{
			RemoveHistoryItem(p0, p1);
		}

		// HeadingLink_Click's copy OnWebBrowserElementClick: the vaccine's links go to its dispatcher HandleVaccineLink
		private void ExecutePlanDisp(string p0, int p1)
		{
			HandleVaccineLink(p0, p1);
		}

		// HeadingLink_Click's copy OnWebBrowserElementClick: the rabies's links go to its dispatcher HandleKyokenLink
		private void ExecuteSaison(string p0, int p1)
		{
			HandleKyokenLink(p0, p1);
		}

		// HeadingLink_Click's copy OnWebBrowserElementClick: the stool exam's links go to its dispatcher HandleBenExamLink
		private void ExecuteWebKarte(string p0, int p1)
		{
			HandleBenExamLink(p0, p1);
		}

		// IsExistConsultHistory
		private bool ExistsConsultHistory(int p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.ExistsConsultHistory");
		}

		// OnResize1
		private void FlowLayoutPanelResize()
		{
			throw new NotSupportedException("FormConsultHistory.FlowLayoutPanelResize");
		}

		// exportConsultCertificate, exportMemo_VaccineV2, exportConsultCertificateFilaria, exportMemoFilaria, exportConsultCertificateNomi, exportMemoNomi, exportConsultCertificateKyoken, exportMemoKyoken, exportMemoMainLogic: where the exams' links draw the karte
		// again (RefreshConsultDay), the prevention records' do
		private void focusSearchText()
		{
			RefreshConsultDay();
		}

		// AddNekoExam, NekoExamAdd_FormClosing
		private bool HasNekoExamOn(string p0)
		{
			return HasConsultItemOn((string)global::g.kk.anqj(), p0);
		}

		// FormClosed_Chushi_AdviceSave
		private C1.Win.C1FlexGrid.C1FlexGrid getCurrentActiveGridView(string p0)
		{
			if (p0 == "fila_exam")
			{
				return fkGrid;
			}
			if (p0 == "neko_exam")
			{
				return nkGrid;
			}
			if (p0 == "nyo_exam")
			{
				return nyGrid;
			}
			if (p0 == "ben_exam")
			{
				return bkGrid;
			}
			return null;
		}

		// DialogBenExamAddEdit_Closing: the stool exam entered is saved on its day with the insert updateSqlOfBenExam
		// builds
		private int getGABenRowIdx(EvviZo.DialogBenExamAddEdit p0)
		{
			return AddConsultItem(p0.ben_exam_date, (string)global::g.kk.anqd(), historyId => updateSqlOfBenExam(historyId, p0.ds_data) + (string)global::g.kk.yyi());
		}

		// Mode_Img_Change
		private void getGridData(System.Data.DataTable p0)
		{
			throw new NotSupportedException("FormConsultHistory.getGridData");
		}

		// BindEntireImage
		private string GetHtmlResultKantaiImageBtm(System.Collections.Generic.List<string> p0)
		{
			throw new NotSupportedException("FormConsultHistory.GetHtmlResultKantaiImageBtm");
		}

		// SaveFileAs
		private System.Drawing.Image getImageDataFromByte(System.Data.DataRow p0)
		{
			throw new NotSupportedException("FormConsultHistory.getImageDataFromByte");
		}

		// PrintBloodHistoryCertificate
		private C1.C1Report.C1Report MakeBloodHistoryCertificate(string p0, EvviZo.DialogPrintSettingBloodCerti p1)
		{
			throw new NotSupportedException("FormConsultHistory.MakeBloodHistoryCertificate");
		}

		// OnClickMenuItem
		private void HistoryDisp(EvviZo.UserCtrlImageData p0)
		{
			throw new NotSupportedException("FormConsultHistory.HistoryDisp");
		}

		// DispatchCommentLink
		private void i(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.i");
		}

		// OnResize1
		private void ImageDataListResize()
		{
			throw new NotSupportedException("FormConsultHistory.ImageDataListResize");
		}

		// checkUpdateOrInsert,
		private string insertESpecCommand(int p0, EvviZo.DataSet_Vital p1)
		{
			throw new NotSupportedException("FormConsultHistory.insertESpecCommand");
		}

		// UpdateVitalCommand
		private string insertSpecCommand(EvviZo.DataSet_Vital p0)
		{
			throw new NotSupportedException("FormConsultHistory.insertSpecCommand");
		}

		// checkUpdateOrInsert
		private object insertSpecQuery(EvviZo.DataSet_Vital p0)
		{
			throw new NotSupportedException("FormConsultHistory.insertSpecQuery");
		}

		// UpdateVitalCommand
		private bool isAddNew(string p0)
		{
			throw new NotSupportedException("FormConsultHistory.isAddNew");
		}

		// FormClosed_add_NewNomi
		private bool isExistNomi(string p0)
		{
			return HasNomiOn(p0);
		}

		// AddBloodExam, AddFilaExam, AddNekoExam, AddNyoExam
		private bool EnsureConsultHistory(string p0)
		{
			try
			{
				using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					connection.Open();
					return GetHistoryId(p0, connection.CreateCommand()) != -1;
				}
			}
			catch (Exception ex)
			{
				System.Windows.Forms.MessageBox.Show(ex.Message);
				return false;
			}
		}

		// LoadTables
		private void LoadConsultTables()
		{
			throw new NotSupportedException("FormConsultHistory.LoadConsultTables");
		}

		// UpdateVitalCommand
		private void LockCheckAnotherLock(string p0, ref w.CustomerRecord p1)
		{
			throw new NotSupportedException("FormConsultHistory.LockCheckAnotherLock");
		}

		// UpdateVitalCommand
		private void LockDispose()
		{
			throw new NotSupportedException("FormConsultHistory.LockDispose");
		}

		// DispatchBloodExamLink
		private void m(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.m");
		}

		// MakeExamDataReport
		private C1.C1Report.C1Report MakeBenSubReport(string p0, System.Data.DataRow p1)
		{
			throw new NotSupportedException("FormConsultHistory.MakeBenSubReport");
		}

		// MakeExamDataReport: the urine exam's part of the urine and stool certificate (CreateHistoryReport)
		private C1.C1Report.C1Report MakeNyoSubReport(string p0, System.Data.DataRow p1)
		{
			return CreateHistoryReport(p0, p1);
		}

		// HeadingLink_Click's copy OnWebBrowserElementClick: the cat exam's links go to its dispatcher HandleNekoExamLink
		private void MovejpgPageScroll(string p0, int p1)
		{
			HandleNekoExamLink(p0, p1);
		}

		// HeadingLink_Click's copy OnWebBrowserElementClick: the filaria exam's links go to its dispatcher HandleFilaExamLink
		private void MovejpgPageScrollEx(string p0, int p1)
		{
			HandleFilaExamLink(p0, p1);
		}

		// HeadingLink_Click's copy OnWebBrowserElementClick: the comment's links go to its dispatcher HandleCommentLink
		private void MoveWebPageScroll(string p0, int p1)
		{
			HandleCommentLink(p0, p1);
		}

		// HeadingLink_Click's copy OnWebBrowserElementClick: the SOAP's links go to its dispatcher HandleSoapLink
		private void MovewebPageScrollEx(string p0, int p1)
		{
			HandleSoapLink(p0, p1);
		}

		// ShowThumbnail
		private void nak(System.Data.DataRow p0, EvviZo.FormConsultHistory.ThumbnailFrame p1)
		{
			throw new NotSupportedException("FormConsultHistory.nak");
		}

		// BuildPreventionHtml
		private string BuildNomiBlocks(System.Collections.Generic.List<int> p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.BuildNomiBlocks");
		}

		// OnResize1
		private void NavigationButtonsResize()
		{
			throw new NotSupportedException("FormConsultHistory.NavigationButtonsResize");
		}

		// nam, __n66e23d5fd298f615e9c790ab, nan, __n8c1f1046219ddd216a023f79
		private void nca(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.nca");
		}

		// Mode_Img_Change
		private void NotEditingDataGridViewChangeProcess()
		{
			throw new NotSupportedException("FormConsultHistory.NotEditingDataGridViewChangeProcess");
		}

		// benExamItem_Click, EditBenExam
		private void OpenBenExamEdit(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.OpenBenExamEdit");
		}

		// CallCommand
		private void PassCommand(object p0)
		{
			throw new NotSupportedException("FormConsultHistory.PassCommand");
		}

		// PicBox_DoubleClick
		private void pic_DoubleClick(EvviZo.UserCtrlImagePane p0)
		{
			throw new NotSupportedException("FormConsultHistory.pic_DoubleClick");
		}

		// createKyotuPrintHtml
		private string prepareTemplate(string p0)
		{
			throw new NotSupportedException("FormConsultHistory.prepareTemplate");
		}

		// printVaccineLabel, printFilariaLabel, printNomiLabel, printKyotuLabel
		private void printMainLogic(string p0, int p1)
		{
			throw new NotSupportedException("FormConsultHistory.printMainLogic");
		}

		// exportMemoMainLogic: a record changed meanwhile: the karte is drawn again (RefreshConsultDay)
		private void refreshList()
		{
			RefreshConsultDay();
		}

		// createVaccinePrintHtml, createFilariaPrintHtml, createNomiPrintHtml, createKyotuPrintHtml
		private void replaceCommonItems(ref string p0, string p1, int p2)
		{
			throw new NotSupportedException("FormConsultHistory.replaceCommonItems");
		}

		// CheckRequestState,
		private bool RequestCountLimit(EvviZo.FormConsultHistory.ConsultTypeEnum p0, int p1, ref string p2)
		{
			throw new NotSupportedException("FormConsultHistory.RequestCountLimit");
		}

		// OnWebBrowserElementClick
		private object RetrieveExaminationEvent()
		{
			// The blood exam's edit takes the day shown, as KensaEdit_Click gives it.
			return GetShownConsultDate();
		}

		// ImagePaneMenu_ItemClicked
		private void returnMail(EvviZo.UserCtrlImagePane p0)
		{
			throw new NotSupportedException("FormConsultHistory.returnMail");
		}

		// confLock, selectchange_db
		private void selectchange_db_sainomi(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.selectchange_db_sainomi");
		}

		// PicBox_Click
		private void SelectImagePane(EvviZo.UserCtrlImagePane p0)
		{
			throw new NotSupportedException("FormConsultHistory.SelectImagePane");
		}

		// MakeExamDataReport
		private void SetExamReportData(C1.C1Report.C1Report p0, string p1, EvviZo.DialogPrintSettingCertiNyoBen p2)
		{
			throw new NotSupportedException("FormConsultHistory.SetExamReportData");
		}

		// LoadTables
		private void SetupHistoryGrid()
		{
			throw new NotSupportedException("FormConsultHistory.SetupHistoryGrid");
		}

		// OptionButton_CheckedChanged
		private void ShowHistory(System.Collections.Generic.List<object> p0)
		{
			throw new NotSupportedException("FormConsultHistory.ShowHistory");
		}

		// EditNyoExam: the urine exam's edit opens on its row of the pet's urine exams (NyoExamTable), with the
		// dialog's constructor for a saved exam
		private void OpenNyoExamEdit(int p0)
		{
			System.Data.DataRow[] rows = NyoExamTable.Select(Texts.FilterNyoExam + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(p0));
			if (rows.Length > 0)
			{
				using (DialogNyoExamAddEdit dialog = new DialogNyoExamAddEdit(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(rows[0][(string)global::g.kk.ahbi()]), NyoExamItems, rows[0]))
				{
					dialog.ShowDialog(this);
				}
			}
		}

		// frm_item_va_FormClosed, frm_selectday_va_FormClosed, DropDownVaccine_FormClosed
		private void OpenVaccineAdd(string p0)
		{
			DialogVaccineAddEdit dialog = new DialogVaccineAddEdit(CurrentKarte, global::w.ac.VAC_TYPE1_NAME, p0, new string[] { global::w.ac.VAC_TYPE1_NAME, global::w.ac.VAC_TYPE2_NAME }, true, false, DialogVaccineAddEdit.DispMode.Vac);
			dialog.ShowDialog(this);
		}

		// HandleBloodExamLink, DispatchBloodExamLink: the blood exam's certificate print setting for the record, as the other
		// exams' links open theirs (OpenNyoExamCertificateSetting, OpenBenExamCertificateSetting)
		private void OpenBloodExamCertificateSetting(int p0)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			DialogPrintSettingBloodCerti dialog = new DialogPrintSettingBloodCerti(DialogPrintSettingBloodCerti.PrintMode.One, new string[] { "" });
			dialog.m_targetId = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(p0);
			dialog.ShowDialog(this);
		}

		// checkUpdateOrInsert,
		private string updateESpecCommand(int p0, int p1, string p2)
		{
			throw new NotSupportedException("FormConsultHistory.updateESpecCommand");
		}

		// HeadingLink_Click's copy OnWebBrowserElementClick: the blood exam's links go to its dispatcher HandleBloodExamLink
		private void UpdateImageJpgLoad(string p0, int p1, object p2)
		{
			HandleBloodExamLink(p0, p1, Microsoft.VisualBasic.CompilerServices.Conversions.ToString(p2));
		}

		// exportMemoMainLogic,
		private void updateMemoState(string p0, int p1)
		{
			throw new NotSupportedException("FormConsultHistory.updateMemoState");
		}

		// UpdateVitalCommand
		private string upDateSpecCommand(EvviZo.DataSet_Vital p0)
		{
			throw new NotSupportedException("FormConsultHistory.upDateSpecCommand");
		}

		// AddFilaExam, FilariaExamAdd_FormClosing
		private bool HasFilaExamOn(string p0)
		{
			return HasConsultItemOn((string)global::g.kk.anqn(), p0);
		}

		// PicBox_DoubleClick
		private void View_Voice(EvviZo.UserCtrlImagePane p0)
		{
			throw new NotSupportedException("FormConsultHistory.View_Voice");
		}

		// NekoExamEdit_Click, EditNekoExam
		private void OpenNekoExamEdit(System.Data.DataRow p0)
		{
			throw new NotSupportedException("FormConsultHistory.OpenNekoExamEdit");
		}

		// w3
		private void w0(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.w0");
		}

		// SelectKensaDateTime
		private void w1cc(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.w1cc");
		}

		// HandleFilaExamLink, FilariaExamAdd_FormClosing, DispatchFilaExamLink
		private void OpenFilaExamCertificateSetting(int p0)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// The pet's filaria exams are read again (LoadFilaExamTable), then the certificate opens for the exam.
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
			{
				connection.Open();
				LoadFilaExamTable(connection.CreateCommand());
			}
			System.Data.DataRow[] rows = FilaExamTable.Select((string)global::g.kk.anqv() + " = " + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(p0));
			if (rows.Length > 0)
			{
				object printType = rows[0][(string)global::g.kk.aher()];
				FormPrintSettingCertificate dialog = new FormPrintSettingCertificate(FormPrintSettingCertificate.FILAKENSA, printType is DBNull ? "" : Microsoft.VisualBasic.CompilerServices.Conversions.ToString(printType), false);
				dialog.ShowDialog(this);
			}
		}

		// HandleBloodExamLink: the blood exam's link (LabelLink) goes where the other exams' go (PrintFilaExamLabel, PrintNekoExamLabel, PrintNyoExamLabel, PrintBenExamLabel)
		private void PrintBloodExamLabel(int p0)
		{
			wvk((string)global::g.kk.anqq(), p0);
		}

		// HandleSoapLink: the SOAP's edit opens on its row of the day's SOAPs (SoapTable, as DeleteSoap finds it) and the
		// day is read again once it is saved, as the SOAP entry does
		private void EditSoap(int p0)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			System.Data.DataRow[] rows = SoapTable.Select((string)global::g.kk.anox() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(p0));
			if (rows.Length > 0)
			{
				DialogEkarteSOAPAddEdit dialog = new DialogEkarteSOAPAddEdit(rows[0]);
				if (dialog.ShowDialog(this) == DialogResult.OK)
				{
					ShowConsultDay(CurrentKarte.w, Microsoft.VisualBasic.CompilerServices.Conversions.ToString(rows[0][(string)global::g.kk.ahbi()]));
				}
			}
		}

		// vaccineCertificateSettingToolStripMenuItem2, exportConsultCertificateKyoken: the pet's rabies records are read again (LoadKyokenTable), as the vaccines'
		// are (LoadVaccineHistory)
		private void willShowKyotuData()
		{
			KyokenTable.Clear();
			ReadKarteTable(LoadKyokenTable);
		}

		// exportConsultCertificateNomi: the pet's flea records are read again
		private void willShowNomiData()
		{
			LoadNomiHistory();
		}

		// HandleCommentLink: the comment's edit, after the record's check its delete makes (DeleteComment, FormConsultHistory2)
		private void EditComment(int p0)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string message = "";
			if (!CheckRequestState(ConsultTypeEnum.MedicalMemo, p0, ref message))
			{
				MessageBox.Show(message, (string)global::g.kk.aoex(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				RefreshConsultDay();
				return;
			}
			EditConsultComment(p0);
		}

		// z
		private void wo(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.wo");
		}

		// DispImageGrid, Mode_Img_Change
		private void WorksheetScrollLast()
		{
			throw new NotSupportedException("FormConsultHistory.WorksheetScrollLast");
		}

		// RunCommand
		private void wpr()
		{
			throw new NotSupportedException("FormConsultHistory.wpr");
		}

		// RunCommand
		private void wpv()
		{
			throw new NotSupportedException("FormConsultHistory.wpv");
		}

		// PrintKyokenCertificate
		private void wpx()
		{
			throw new NotSupportedException("FormConsultHistory.wpx");
		}

		// RunCommand
		private void wpz()
		{
			throw new NotSupportedException("FormConsultHistory.wpz");
		}

		// ShowVaccineCertificate
		private int wq(EvviZo.DialogVaccineAddEdit p0)
		{
			throw new NotSupportedException("FormConsultHistory.wq");
		}

		// EditVitalSign
		private string BuildVitalUpdateSql(EvviZo.DataSet_Vital p0)
		{
			throw new NotSupportedException("FormConsultHistory.BuildVitalUpdateSql");
		}

		// ShowThumbnail
		private void wq(System.Data.DataRow p0, EvviZo.FormConsultHistory.ThumbnailFrame p1)
		{
			throw new NotSupportedException("FormConsultHistory.wq");
		}

		// MakeBenCertificate
		private C1.C1Report.C1Report wq(string p0, System.Data.DataRow p1)
		{
			throw new NotSupportedException("FormConsultHistory.wq");
		}

		// SaveVital
		private void wq(EvviZo.DataSet_Vital p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.wq");
		}

		// BuildPreventionHtml
		private string BuildFilariaBlocks(System.Collections.Generic.List<int> p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.BuildFilariaBlocks");
		}

		// EditFilaExam: the pet's filaria exams are read again (LoadFilaExamTable)
		private void ReloadFilaExamTable()
		{
			ReadKarteTable(LoadFilaExamTable);
		}

		// RunCommand
		private void wqg()
		{
			throw new NotSupportedException("FormConsultHistory.wqg");
		}

		// OpenNekoExamCertificateSetting, EditNekoExam: the pet's cat exams are read again (LoadNekoExamTable)
		private void ReloadNekoExamTable()
		{
			ReadKarteTable(LoadNekoExamTable);
		}

		// DialogConsultComment_FormClosing, FilariaExamAdd_FormClosing, NekoExamAdd_FormClosing
		private void RefreshConsultDay()
		{
			// The day shown is read again, as the exam entries do after a save (ShowConsultDay).
			ShowConsultDay(GetShownConsultDate());
		}

		// EditNyoExam: the pet's urine exams are read again (LoadNyoExamTable)
		private void ReloadNyoExamTable()
		{
			ReadKarteTable(LoadNyoExamTable);
		}

		// EditBenExam: the pet's stool exams are read again (LoadBenExamTable)
		private void ReloadBenExamTable()
		{
			ReadKarteTable(LoadBenExamTable);
		}

		// Reads one of the karte's tables (the pet's records of a kind) with its reader on a connection
		// of its own.
		private void ReadKarteTable(Action<System.Data.SqlClient.SqlCommand> read)
		{
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
			{
				connection.Open();
				read(connection.CreateCommand());
			}
		}

		// HistoryButton10_Click, EditConsultComment, OpenNomiEdit, KensaEdit_Click
		private string GetShownConsultDate()
		{
			return ekarteConsultDateLabel.Text;
		}

		// wsg
		private void wqw()
		{
			throw new NotSupportedException("FormConsultHistory.wqw");
		}

		// ReloadBloodExamHistory
		private void wra()
		{
			throw new NotSupportedException("FormConsultHistory.wra");
		}

		// DialogConsultComment_FormClosing
		private void wru()
		{
			throw new NotSupportedException("FormConsultHistory.wru");
		}

		// sE
		private void wse()
		{
			throw new NotSupportedException("FormConsultHistory.wse");
		}

		// RunCommand
		private void wso()
		{
			throw new NotSupportedException("FormConsultHistory.wso");
		}

		// ShowAttachmentsOfKind, ShowAllAttachments
		private void ClearImagePageLabels()
		{
			// The attachment list starts again from no page.
			ekarteImgDataPageCurLabel.Text = "";
			ekarteImgDataPageCountLabel.Text = "";
			imageDataPageCurLabel.Text = "";
			imageDataPageCountLabel.Text = "";
		}

		// BSetSickName_Click,
		private void wtk()
		{
			throw new NotSupportedException("FormConsultHistory.wtk");
		}

		// Tab_SelectedIndexChanging
		private void wtu()
		{
			throw new NotSupportedException("FormConsultHistory.wtu");
		}

		// __n6b86b273ff34fce19d6b804e
		private void wu(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.wu");
		}

		// Accessors.OnKensaDialogClosing
		private bool wug(int p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.wug");
		}

		// GetTypicalDispName
		private string wuh(string p0)
		{
			throw new NotSupportedException("FormConsultHistory.wuh");
		}

		// Accessors.OnKensaDialogClosing: the blood exam entered is saved on its day with the insert BuildBloodExamSql builds
		private int SaveBloodExamEntry(EvviZo.DialogKensaAddEdit p0)
		{
			return AddConsultItem(p0.kensadata.kensa_date, (string)global::g.kk.anqq(), historyId => BuildBloodExamSql(p0, historyId));
		}

		// ShowAttachmentsOfKind
		private System.Collections.Generic.IEnumerable<object> GetAttachmentsOfKind(string p0)
		{
			throw new NotSupportedException("FormConsultHistory.GetAttachmentsOfKind");
		}

		// BuildVaccineBlocks
		private string BuildVaccineBlock(int p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.BuildVaccineBlock");
		}

		// AddFilaria, frm_item_fila_FormClosed, frm_selectday_fi_FormClosed
		private bool HasFilariaOn(string p0)
		{
			return HasConsultItemOn((string)global::g.kk.anpv(), p0);
		}

		// AddNomi
		private bool HasNomiOn(string p0)
		{
			return HasConsultItemOn((string)global::g.kk.anpt(), p0);
		}

		// w3
		private void wV(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.wV");
		}

		// PrintFilaExamLabel, PrintNekoExamLabel, PrintNyoExamLabel, PrintBenExamLabel
		private void wvk(string p0, int p1)
		{
			throw new NotSupportedException("FormConsultHistory.wvk");
		}

		// BuildPreventionHtml
		private string wvn(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.wvn");
		}

		// w3
		private void wvx(object p0)
		{
			throw new NotSupportedException("FormConsultHistory.wvx");
		}

		// FindHistoryId: the pet gets a consult on the day and its id (GetHistoryId makes it), as EnsureConsultHistory does
		private int GetHistoryId(string p0)
		{
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
			{
				connection.Open();
				return GetHistoryId(p0, connection.CreateCommand());
			}
		}

		// KyokenGrid_OwnerDrawCell, ExamGrid_OwnerDrawCell,
		/// <summary>
		/// Draws a grid cell as a push button carrying the cell's text (the edit/exam columns of the
		/// kyoken and exam grids).
		/// </summary>
		private void DrawButtonCell(OwnerDrawCellEventArgs e)
		{
			ControlPaint.DrawButton(e.Graphics, e.Bounds, ButtonState.Normal);
			Font font = (e.Style != null && e.Style.Font != null) ? e.Style.Font : Control.DefaultFont;
			TextRenderer.DrawText(e.Graphics, e.Text ?? "", font, e.Bounds, SystemColors.ControlText, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
			e.Handled = true;
		}
	}
}
