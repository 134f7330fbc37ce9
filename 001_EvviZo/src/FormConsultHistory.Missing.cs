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

		// FilariaExamEdit_Click, w9: the filaria exam's edit opens on its row of the pet's filaria
		// exams (mvi), with the dialog's constructor for a saved exam
		private void __n1df697c51d78b5ec8221f245(int p0)
		{
			System.Data.DataRow[] rows = mvi.Select(Texts.FilterFilaExam + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(p0));
			if (rows.Length > 0)
			{
				using (DialogFilariaExamAdd dialog = new DialogFilariaExamAdd(mta.w, rows[0]))
				{
					dialog.ShowDialog(this);
				}
			}
		}

		// l
		private bool __n2c624232cdd221771294dfbb(string p0)
		{
			return a((string)global::g.kk.anpq(), p0);
		}

		// OnGraphRequested
		private void __n2c624232cdd221771294dfbb(bool p0)
		{
			graphPanel.Visible = p0;
		}

		// E
		private void __n46962826b2e1c7df519fc55d(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.__n46962826b2e1c7df519fc55d");
		}

		// wvt's delete is wuk's (FormConsultHistory2)
		private void __n7902699be42c8a8e46fbbb45(int p0, string p1)
		{
			P(p0);
		}

		// a
		private void __nef2d127de37b942baad06145(string p0)
		{
			throw new NotSupportedException("FormConsultHistory.__nef2d127de37b942baad06145");
		}

		// FilariaAddEdit_FormClosing: a heartworm record entered is saved on its consult day with the insert
		// BuildFilariaSql makes; no piece writes an edit's changes, so an edit saves nothing (-1)
		private int a(EvviZo.DialogFilariaAddEdit p0)
		{
			if (!p0.m_is_registered)
			{
				return -1;
			}
			return AddConsultItem(p0.m_consult_date, (string)global::g.kk.anpv(), historyId => BuildFilariaSql(p0, historyId));
		}

		// NomiAddEdit_FormClosing, which bound to a(object) without it: a flea record
		// entered is saved on its consult day with the insert BuildNomiSql makes; no piece writes
		// an edit's changes
		private void a(EvviZo.DialogNomiAddEdit p0)
		{
			if (p0.is_registered)
			{
				AddConsultItem(p0.m_consult_date, (string)global::g.kk.anpt(), historyId => BuildNomiSql(p0, historyId));
			}
		}

		// KyokenAddEdit_FormClosing: a rabies entry closed without saving (exb) saved nothing (-1); no piece writes a saved one
		private int a(EvviZo.DialogKyokenAddEdit p0)
		{
			if (!p0.RecordSaved)
			{
				return -1;
			}
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// FilariaExamAdd_FormClosing: the filaria exam entered is saved on its day with the insert a(DialogFilariaExamAdd, int) builds
		private int a(EvviZo.DialogFilariaExamAdd p0)
		{
			return AddConsultItem(p0.m_fila_exam_date, (string)global::g.kk.anqn(), historyId => a(p0, historyId) + (string)global::g.kk.yyi());
		}

		// NekoExamAdd_FormClosing: the cat exam entered is saved on its day with the insert a(DialogNekoExamAdd, int) builds
		private int a(EvviZo.DialogNekoExamAdd p0)
		{
			return AddConsultItem(p0.neko_exam_date, (string)global::g.kk.anqj(), historyId => a(p0, historyId));
		}

		// NyoExamAddEdit_FormClosing
		private int a(EvviZo.DialogNyoExamAddEdit p0)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// a
		private int a(string p0, System.Data.SqlClient.SqlCommand p1)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// a
		private C1.C1Report.C1Report a(string p0, EvviZo.DialogPrintSettingBloodCerti p1)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// a, wq, nak: the urine or stool certificate
		// is printed with the printer, paper, orientation and colour its print setting chose, centred
		// by the setting's margins (two copies when the duplicate is checked)
		private void a(EvviZo.DialogPrintSettingCertiNyoBen p0, C1.C1Report.C1Report p1)
		{
			PrintCertificate(p1, p0.lbl_prt_name.Text, p0.name_papersize, p0.m_pp_kbn, p0.string_idx, p0.string_source, document => p0.GetReportMargins(document, p1), p0.cbx_print_dupe.Checked);
		}

		// wq: the urine exam's part of its certificate, which CreateHistoryReport
		// (FormConsultHistory_a.cs) makes from the exam's row
		private C1.C1Report.C1Report a(string p0, System.Data.DataRow p1)
		{
			return CreateHistoryReport(p0, p1);
		}

		// v, G, H, r
		private void a(EvviZo.FormConsultHistory.ConsultTypeEnum p0, int p1)
		{
			// The label print of the record (mxk), as the other records' dispatchers have it.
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
					ww(p1);
					break;
				case ConsultTypeEnum.NekoExam:
					wg(p1);
					break;
				case ConsultTypeEnum.NyoExam:
					w7(p1);
					break;
				case ConsultTypeEnum.BenExam:
					w8(p1);
					break;
				default:
					throw new NotSupportedException("FormConsultHistory.a");
			}
		}

		// ќ.OnKensaDialogClosing: the blood exam's edit saved; no piece writes an edit's changes (without this
		// member the call bound to a(object), the list reader a(object))
		private void a(EvviZo.DialogKensaAddEdit p0)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// nak
		private int a(int p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.a");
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

		// a, wq: the blood exam's report goes to the print
		// setting's preview when it asked for one (m_isPreview), else to its printer
		private void a(EvviZo.DialogPrintSettingBloodCerti p0, C1.C1Report.C1Report p1)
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
		/// a(FormPrintSettingCertificate, ...)): on the printer, paper, tray, orientation and colour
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

		// a, wq
		private void a(C1.C1Report.C1Report p0, string p1, EvviZo.DialogPrintSettingCertiNyoBen p2)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// w9, wx, wF, wb: the record's check before its links' jobs, which
		// CheckRequestState holds
		private bool a(EvviZo.FormConsultHistory.ConsultTypeEnum p0, int p1, ref string p2)
		{
			return CheckRequestState(p0, p1, ref p2);
		}

		// SaveSpec: the consult's fee items go onto the spec (its id, its number, the fee or
		// set chosen) within SaveSpec's transaction, as SaveConsultHistory writes them
		private void a(System.Data.SqlClient.SqlCommand p0, int p1, int p2, int p3)
		{
			SaveConsultHistory(p0, p1, p2, p3);
		}

		// a
		private C1.C1Report.C1Report a(string p0, EvviZo.DialogPrintSettingBloodCerti p1, int p2, int p3)
		{
			throw new NotSupportedException("FormConsultHistory.a");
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
				return v(p1);
			}
			if (p0 == "neko_exam")
			{
				return G(p1);
			}
			if (p0 == "nyo_exam")
			{
				return a((string)global::g.kk.anqg(), p1);
			}
			if (p0 == "ben_exam")
			{
				return a((string)global::g.kk.anqd(), p1);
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
			return K(p0);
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

		// mzz_ItemClicked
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
			frm_vac_edit = new EvviZo.DialogVaccineAddEdit(mta, row, Microsoft.VisualBasic.CompilerServices.Operators.CompareString(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string)global::g.kk.ajkr()]), global::w.ac.pf, false) == 0);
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
		// link offers it (we)
		private void displayBenCurrent(int p0)
		{
			we(p0);
		}

		// confLock, selectchange_db
		private void DispRegDatetime()
		{
			throw new NotSupportedException("FormConsultHistory.DispRegDatetime");
		}

		// yf's copy OnWebBrowserElementClick: the filaria's links go to its dispatcher K
		private void ExecuteCeiteDisp(string p0, int p1)
		{
			K(p0, p1);
		}

		// yf's copy OnWebBrowserElementClick: the urine exam's links go to its dispatcher H
		private void ExecuteCreateXray(string p0, int p1)
		{
			H(p0, p1);
		}

		// yf's copy OnWebBrowserElementClick: the flea's links go to its dispatcher s
		private void ExecuteHoukaDisp(string p0, int p1)
		{
			s(p0, p1);
		}

		// exportMemoMainLogic: the record of the kind is deleted and taken off its consult's items
		// (RemoveHistoryItem)
		private void executeMemo(string p0, int p1)
		{
			RemoveHistoryItem(p0, p1);
		}

		// yf's copy OnWebBrowserElementClick: the vaccine's links go to its dispatcher q
		private void ExecutePlanDisp(string p0, int p1)
		{
			q(p0, p1);
		}

		// yf's copy OnWebBrowserElementClick: the rabies's links go to its dispatcher d
		private void ExecuteSaison(string p0, int p1)
		{
			d(p0, p1);
		}

		// yf's copy OnWebBrowserElementClick: the stool exam's links go to its dispatcher r
		private void ExecuteWebKarte(string p0, int p1)
		{
			r(p0, p1);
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
		// again (wsh), the prevention records' do
		private void focusSearchText()
		{
			wsh();
		}

		// Y, NekoExamAdd_FormClosing
		private bool G(string p0)
		{
			return a((string)global::g.kk.anqj(), p0);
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

		// wq
		private C1.C1Report.C1Report gq(string p0, EvviZo.DialogPrintSettingBloodCerti p1)
		{
			throw new NotSupportedException("FormConsultHistory.gq");
		}

		// OnClickMenuItem
		private void HistoryDisp(EvviZo.UserCtrlImageData p0)
		{
			throw new NotSupportedException("FormConsultHistory.HistoryDisp");
		}

		// wuz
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
			return wuw(p0);
		}

		// Z, I, Y, n
		private bool K(string p0)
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

		// wuk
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

		// yf's copy OnWebBrowserElementClick: the cat exam's links go to its dispatcher G
		private void MovejpgPageScroll(string p0, int p1)
		{
			G(p0, p1);
		}

		// yf's copy OnWebBrowserElementClick: the filaria exam's links go to its dispatcher v
		private void MovejpgPageScrollEx(string p0, int p1)
		{
			v(p0, p1);
		}

		// yf's copy OnWebBrowserElementClick: the comment's links go to its dispatcher t
		private void MoveWebPageScroll(string p0, int p1)
		{
			t(p0, p1);
		}

		// yf's copy OnWebBrowserElementClick: the SOAP's links go to its dispatcher y
		private void MovewebPageScrollEx(string p0, int p1)
		{
			y(p0, p1);
		}

		// a
		private void nak(System.Data.DataRow p0, EvviZo.FormConsultHistory.ThumbnailFrame p1)
		{
			throw new NotSupportedException("FormConsultHistory.nak");
		}

		// nak
		private C1.C1Report.C1Report nak(string p0, EvviZo.DialogPrintSettingCertiNyoBen p1)
		{
			return MakeExamDataReport(p0, p1);
		}

		// nak
		private string nak(System.Collections.Generic.List<int> p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.nak");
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

		// benExamItem_Click, wv
		private void O(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.O");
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

		// wvt's edit is wuk's (FormConsultHistory2)
		private void Q(int p0, string p1)
		{
			c(p0, p1);
		}

		// exportMemoMainLogic: a record changed meanwhile: the karte is drawn again (wsh)
		private void refreshList()
		{
			wsh();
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
			return wqv();
		}

		// mzz_ItemClicked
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

		// wW: the urine exam's edit opens on its row of the pet's urine exams (mvm), with the
		// dialog's constructor for a saved exam
		private void T(int p0)
		{
			System.Data.DataRow[] rows = mvm.Select(Texts.FilterNyoExam + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(p0));
			if (rows.Length > 0)
			{
				using (DialogNyoExamAddEdit dialog = new DialogNyoExamAddEdit(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(rows[0][(string)global::g.kk.ahbi()]), mvn, rows[0]))
				{
					dialog.ShowDialog(this);
				}
			}
		}

		// frm_item_va_FormClosed, frm_selectday_va_FormClosed, DropDownVaccine_FormClosed
		private void U(string p0)
		{
			DialogVaccineAddEdit dialog = new DialogVaccineAddEdit(mta, global::w.ac.VAC_TYPE1_NAME, p0, new string[] { global::w.ac.VAC_TYPE1_NAME, global::w.ac.VAC_TYPE2_NAME }, true, false, DialogVaccineAddEdit.DispMode.Vac);
			dialog.ShowDialog(this);
		}

		// wvt, wuk: the blood exam's certificate print setting for the record, as the other
		// exams' links open theirs (wQ, we)
		private void u(int p0)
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

		// yf's copy OnWebBrowserElementClick: the blood exam's links go to its dispatcher wvt
		private void UpdateImageJpgLoad(string p0, int p1, object p2)
		{
			wvt(p0, p1, Microsoft.VisualBasic.CompilerServices.Conversions.ToString(p2));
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

		// I, FilariaExamAdd_FormClosing
		private bool v(string p0)
		{
			return a((string)global::g.kk.anqn(), p0);
		}

		// PicBox_DoubleClick
		private void View_Voice(EvviZo.UserCtrlImagePane p0)
		{
			throw new NotSupportedException("FormConsultHistory.View_Voice");
		}

		// NekoExamEdit_Click, wF
		private void W(System.Data.DataRow p0)
		{
			throw new NotSupportedException("FormConsultHistory.W");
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

		// r's link is wvi's
		private void w5(int p0)
		{
			wG(p0);
		}

		// v's link is wva's
		private void w6(int p0)
		{
			wx(p0);
		}

		// KyokenAddEdit_FormClosing, KyokenShow_Click: the rabies record's certificate print setting, as its
		// record's link opens it (wE)
		private void wA(int p0)
		{
			vaccineCertificateSettingToolStripMenuItem2(p0);
		}

		// v, FilariaExamAdd_FormClosing, wva
		private void wa(int p0)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// The pet's filaria exams are read again (x), then the certificate opens for the exam.
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
			{
				connection.Open();
				x(connection.CreateCommand());
			}
			System.Data.DataRow[] rows = mvi.Select((string)global::g.kk.anqv() + " = " + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(p0));
			if (rows.Length > 0)
			{
				object printType = rows[0][(string)global::g.kk.aher()];
				FormPrintSettingCertificate dialog = new FormPrintSettingCertificate(FormPrintSettingCertificate.FILAKENSA, printType is DBNull ? "" : Microsoft.VisualBasic.CompilerServices.Conversions.ToString(printType), false);
				dialog.ShowDialog(this);
			}
		}

		// H's link is wvg's
		private void wB(int p0)
		{
			wh(p0);
		}

		// d's link is createKyotuPrint's
		private void wC(int p0)
		{
			exportMemoKyoken(p0);
		}

		// wvt: the blood exam's link (mxk) goes where the other exams' go (ww, wg, w7, w8)
		private void wD(int p0)
		{
			wvk((string)global::g.kk.anqq(), p0);
		}

		// d's link is createKyotuPrint's
		private void wE(int p0)
		{
			vaccineCertificateSettingToolStripMenuItem2(p0);
		}

		// d's link is createKyotuPrint's
		private void wf(int p0)
		{
			exportConsultCertificateKyoken(p0);
		}

		// q's link is createVaccinePrint's
		private void wH(int p0)
		{
			vaccineCertificateSettingToolStripMenuItem1(p0);
		}

		// K's link is createFilariaPrint's
		private void wI(int p0)
		{
			exportConsultCertificateFilaria(p0);
		}

		// y: the SOAP's edit opens on its row of the day's SOAPs (myl, as wl finds it) and the
		// day is read again once it is saved, as the SOAP entry does
		private void wi(int p0)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			System.Data.DataRow[] rows = myl.Select((string)global::g.kk.anox() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(p0));
			if (rows.Length > 0)
			{
				DialogEkarteSOAPAddEdit dialog = new DialogEkarteSOAPAddEdit(rows[0]);
				if (dialog.ShowDialog(this) == DialogResult.OK)
				{
					F(mta.w, Microsoft.VisualBasic.CompilerServices.Conversions.ToString(rows[0][(string)global::g.kk.ahbi()]));
				}
			}
		}

		// vaccineCertificateSettingToolStripMenuItem2, exportConsultCertificateKyoken: the pet's rabies records are read again (W), as the vaccines'
		// are (LoadVaccineHistory)
		private void willShowKyotuData()
		{
			mvc.Clear();
			ReadKarteTable(W);
		}

		// exportConsultCertificateNomi: the pet's flea records are read again
		private void willShowNomiData()
		{
			LoadNomiHistory();
		}

		// K's link is createFilariaPrint's
		private void wK(int p0)
		{
			filariaCertificateSettingToolStripMenuItem(p0);
		}

		// s's link is createNomiPrint's
		private void wk(int p0)
		{
			exportMemoNomi(p0);
		}

		// H's link is wvg's
		private void wL(int p0)
		{
			wW(p0);
		}

		// t: the comment's edit, after the record's check its delete makes (l, FormConsultHistory2)
		private void wm(int p0)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string message = "";
			if (!a(ConsultTypeEnum.MedicalMemo, p0, ref message))
			{
				MessageBox.Show(message, (string)global::g.kk.aoex(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				wsh();
				return;
			}
			EditConsultComment(p0);
		}

		// s's link is createNomiPrint's
		private void wn(int p0)
		{
			exportConsultCertificateNomi(p0);
		}

		// G's link is wvd's
		private void wO(int p0)
		{
			wb(p0);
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

		// t's delete is wuz's (FormConsultHistory2)
		private void wP(int p0)
		{
			l(p0);
		}

		// q's link is createVaccinePrint's
		private void wp(int p0)
		{
			exportConsultCertificate(p0);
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
		private string wq(EvviZo.DataSet_Vital p0)
		{
			throw new NotSupportedException("FormConsultHistory.wq");
		}

		// a
		private void wq(System.Data.DataRow p0, EvviZo.FormConsultHistory.ThumbnailFrame p1)
		{
			throw new NotSupportedException("FormConsultHistory.wq");
		}

		// a
		private C1.C1Report.C1Report wq(string p0, System.Data.DataRow p1)
		{
			throw new NotSupportedException("FormConsultHistory.wq");
		}

		// SaveVital
		private void wq(EvviZo.DataSet_Vital p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.wq");
		}

		// nak
		private string wq(System.Collections.Generic.List<int> p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.wq");
		}

		// wx, wb, wh, wG: the memo of a record, as exportMemoMainLogic puts it out for the same keys
		private void wq(string p0, string p1, int p2)
		{
			exportMemoMainLogic(p0, p1, p2);
		}

		// w9: the pet's filaria exams are read again (x)
		private void wqd()
		{
			ReadKarteTable(x);
		}

		// RunCommand
		private void wqg()
		{
			throw new NotSupportedException("FormConsultHistory.wqg");
		}

		// wc, wF: the pet's cat exams are read again (c)
		private void wqi()
		{
			ReadKarteTable(c);
		}

		// DialogConsultComment_FormClosing, FilariaExamAdd_FormClosing, NekoExamAdd_FormClosing
		private void wqk()
		{
			// The day shown is read again, as the exam entries do after a save (F).
			ShowConsultDay(wqv());
		}

		// wW: the pet's urine exams are read again (gq)
		private void wqo()
		{
			ReadKarteTable(gq);
		}

		// wv: the pet's stool exams are read again (F)
		private void wqq()
		{
			ReadKarteTable(F);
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

		// yH, EditConsultComment, OpenNomiEdit, KensaEdit_Click
		private string wqv()
		{
			return ekarteConsultDateLabel.Text;
		}

		// wsg
		private void wqw()
		{
			throw new NotSupportedException("FormConsultHistory.wqw");
		}

		// v's link is wva's
		private void wR(int p0)
		{
			w9(p0);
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

		// VitalEdit_Click, w9 and its siblings, EditVitalSign and its siblings: the karte is drawn again with the day
		// shown read again (wqk)
		private void wsh()
		{
			wqk();
		}

		// ShowVaccineCertificate: the pet's vaccines are read again (LoadVaccineHistory), as the certificate's
		// setting reads them (vaccineCertificateSettingToolStripMenuItem1)
		private void wsm()
		{
			LoadVaccineHistory();
		}

		// RunCommand
		private void wso()
		{
			throw new NotSupportedException("FormConsultHistory.wso");
		}

		// G's link is wvd's
		private void wT(int p0)
		{
			wF(p0);
		}

		// p, wth
		private void wtf()
		{
			// The attachment list starts again from no page.
			ekarteImgDataPageCurLabel.Text = "";
			ekarteImgDataPageCountLabel.Text = "";
			imageDataPageCurLabel.Text = "";
			imageDataPageCountLabel.Text = "";
		}

		// p, wth
		private void wtj()
		{
			// A list still being read is stopped first.
			StopLoadThread();
		}

		// yn,
		private void wtk()
		{
			throw new NotSupportedException("FormConsultHistory.wtk");
		}

		// Tab_SelectedIndexChanging
		private void wtu()
		{
			throw new NotSupportedException("FormConsultHistory.wtu");
		}

		// r's link is wvi's
		private void wU(int p0)
		{
			wv(p0);
		}

		// __n6b86b273ff34fce19d6b804e
		private void wu(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.wu");
		}

		// ќ.OnKensaDialogClosing
		private bool wug(int p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.wug");
		}

		// GetTypicalDispName
		private string wuh(string p0)
		{
			throw new NotSupportedException("FormConsultHistory.wuh");
		}

		// ќ.OnKensaDialogClosing: the blood exam entered is saved on its day with the insert a(DialogKensaAddEdit, int) builds
		private int wum(EvviZo.DialogKensaAddEdit p0)
		{
			return AddConsultItem(p0.kensadata.kensa_date, (string)global::g.kk.anqq(), historyId => a(p0, historyId));
		}

		// p
		private System.Collections.Generic.IEnumerable<object> wup(string p0)
		{
			throw new NotSupportedException("FormConsultHistory.wup");
		}

		// a
		private string wuu(int p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.wuu");
		}

		// __n4b227777d4dd1fc61c6f884f, frm_item_fila_FormClosed, frm_selectday_fi_FormClosed
		private bool wuv(string p0)
		{
			return a((string)global::g.kk.anpv(), p0);
		}

		// i
		private bool wuw(string p0)
		{
			return a((string)global::g.kk.anpt(), p0);
		}

		// w3
		private void wV(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.wV");
		}

		// ww, wg, w7, w8
		private void wvk(string p0, int p1)
		{
			throw new NotSupportedException("FormConsultHistory.wvk");
		}

		// nak
		private string wvn(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.wvn");
		}

		// BuildSteroidHtml, nak: the vaccines' ids in the order getVvpCode reads them
		private System.Collections.Generic.List<int> wvw(System.Collections.Generic.List<int> p0)
		{
			return getVvpCode(p0);
		}

		// w3
		private void wvx(object p0)
		{
			throw new NotSupportedException("FormConsultHistory.wvx");
		}

		// BuildSteroidHtml, nak: the heartworm records' ids in the order getPhpCode reads them
		private System.Collections.Generic.List<int> wvy(System.Collections.Generic.List<int> p0)
		{
			return getPhpCode(p0);
		}

		// ќ.OnKensaDialogClosing: the blood exam just saved gets its certificate's print setting (u), as
		// the other exams' entries open theirs after saving (wa, wc, wQ)
		private void wwe(int p0, int p1)
		{
			u(p0);
		}

		// K's link is createFilariaPrint's
		private void wY(int p0)
		{
			exportMemoFilaria(p0);
		}

		// q's link is createVaccinePrint's
		private void wZ(int p0)
		{
			exportMemo_VaccineV2(p0);
		}

		// BuildSteroidHtml, nak: the flea records' ids in the order getPinCode reads them
		private System.Collections.Generic.List<int> x(System.Collections.Generic.List<int> p0)
		{
			return getPinCode(p0);
		}

		// FindHistoryId: the pet gets a consult on the day and its id (GetHistoryId makes it), as K does
		private int x(string p0)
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
