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

		// DialogEkarteAccount_SelectSpec.cs:17,32 (may the karte billing add or edit a spec)
		internal bool sub_check_active_chart_num_in_error_status()
		{
			// The spec may be added or edited unless another PC holds it.
			return LockCheckAnotherLock();
		}

		// .8.Designer.cs:660, .9.cs:254: the filaria exam's edit opens on its row of the pet's filaria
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

		// .16.cs:86
		private bool __n2c624232cdd221771294dfbb(string p0)
		{
			return a((string)global::g.kk.anpq(), p0);
		}

		// .9.designer.cs:536
		private void __n2c624232cdd221771294dfbb(bool p0)
		{
			graphPanel.Visible = p0;
		}

		// .16.cs:533
		private void __n46962826b2e1c7df519fc55d(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.__n46962826b2e1c7df519fc55d");
		}

		// .15.cs:130: wvt's delete is wuk's (FormConsultHistory2)
		private void __n7902699be42c8a8e46fbbb45(int p0, string p1)
		{
			P(p0);
		}

		// .14.Designer.cs:515
		private void __nef2d127de37b942baad06145(string p0)
		{
			throw new NotSupportedException("FormConsultHistory.__nef2d127de37b942baad06145");
		}

		// 8.Designer.cs:287: a heartworm record entered is saved on its consult day with the insert
		// BuildFilariaSql (.11.cs) makes; no piece writes an edit's changes, so an edit saves nothing (-1)
		private int a(EvviZo.DialogFilariaAddEdit p0)
		{
			if (!p0.m_is_registered)
			{
				return -1;
			}
			return AddConsultItem(p0.m_consult_date, (string)global::g.kk.anpv(), historyId => BuildFilariaSql(p0, historyId));
		}

		// 8.Designer.cs:379 (NomiAddEdit_FormClosing, which bound to a(object) without it): a flea record
		// entered is saved on its consult day with the insert BuildNomiSql (.11.cs) makes; no piece writes
		// an edit's changes
		private void a(EvviZo.DialogNomiAddEdit p0)
		{
			if (p0.is_registered)
			{
				AddConsultItem(p0.m_consult_date, (string)global::g.kk.anpt(), historyId => BuildNomiSql(p0, historyId));
			}
		}

		// 8.Designer.cs:458: a rabies entry closed without saving (exb) saved nothing (-1); no piece writes a saved one
		private int a(EvviZo.DialogKyokenAddEdit p0)
		{
			if (!p0.exb)
			{
				return -1;
			}
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// 8.Designer.cs:636: the filaria exam entered is saved on its day with the insert .12.cs builds
		private int a(EvviZo.DialogFilariaExamAdd p0)
		{
			return AddConsultItem(p0.m_fila_exam_date, (string)global::g.kk.anqn(), historyId => a(p0, historyId) + (string)global::g.kk.yyi());
		}

		// 8.Designer.cs:681: the cat exam entered is saved on its day with the insert .12.cs builds
		private int a(EvviZo.DialogNekoExamAdd p0)
		{
			return AddConsultItem(p0.neko_exam_date, (string)global::g.kk.anqj(), historyId => a(p0, historyId));
		}

		// 8.Designer.cs:758
		private int a(EvviZo.DialogNyoExamAddEdit p0)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// .12.cs:370
		private int a(string p0, System.Data.SqlClient.SqlCommand p1)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// .14.Designer.cs:518
		private C1.C1Report.C1Report a(string p0, EvviZo.DialogPrintSettingBloodCerti p1)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// .14.Designer.cs:624, .14.Designer.cs:691, .14.Designer.cs:766: the urine or stool certificate
		// is printed with the printer, paper, orientation and colour its print setting chose, centred
		// by the setting's margins (two copies when the duplicate is checked)
		private void a(EvviZo.DialogPrintSettingCertiNyoBen p0, C1.C1Report.C1Report p1)
		{
			PrintCertificate(p1, p0.lbl_prt_name.Text, p0.name_papersize, p0.m_pp_kbn, p0.string_idx, p0.string_source, document => p0.GetReportMargins(document, p1), p0.cbx_print_dupe.Checked);
		}

		// .14.Designer.cs:737: the urine exam's part of its certificate, which CreateHistoryReport
		// (FormConsultHistory_a.cs) makes from the exam's row
		private C1.C1Report.C1Report a(string p0, System.Data.DataRow p1)
		{
			return CreateHistoryReport(p0, p1);
		}

		// .15.cs:148, .15.cs:178, .15.cs:208, .15.cs:238
		private void a(EvviZo.FormConsultHistory.ConsultTypeEnum p0, int p1)
		{
			// The label print of the record (mxk), as .9.cs's and .10.cs's dispatchers have it.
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

		// .21.designer.cs:760: the blood exam's edit saved; no piece writes an edit's changes (without this
		// member the call bound to a(object), the list reader of .12.cs)
		private void a(EvviZo.DialogKensaAddEdit p0)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// .16.cs:658
		private int a(int p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// .9.designer.cs:423
		private void a(string p0, int p1)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// 2.cs:262
		private void a(System.Data.SqlClient.SqlCommand p0, EvviZo.DataSet_Vital p1)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// 2.cs:559, .14.Designer.cs:525, .14.Designer.cs:600: the blood exam's report goes to the print
		// setting's preview when it asked for one (m_isPreview), else to its printer
		private void a(EvviZo.DialogPrintSettingBloodCerti p0, C1.C1Report.C1Report p1)
		{
			if (p0.m_isPreview)
			{
				p0.ShowPreview(p1);
				return;
			}
			PrintCertificate(p1, p0.gex, p0.m_paperName, p0.m_sourceName, p0.m_landscape, p0.m_color, document => p0.GetPrintMargins(document, p1), p0.cbx_print_dupe.Checked);
		}

		/// <summary>
		/// Prints a certificate's report as the karte prints the certificates (.14.Designer.cs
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

		// .14.Designer.cs:651, .14.Designer.cs:733
		private void a(C1.C1Report.C1Report p0, string p1, EvviZo.DialogPrintSettingCertiNyoBen p2)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// .9.cs:245, .9.cs:264, .9.cs:395, .9.cs:414: the record's check before its links' jobs, which
		// CheckRequestState (.16.Designer.cs) holds
		private bool a(EvviZo.FormConsultHistory.ConsultTypeEnum p0, int p1, ref string p2)
		{
			return CheckRequestState(p0, p1, ref p2);
		}

		// .15.Designer.cs:167: the consult's fee items go onto the spec (its id, its number, the fee or
		// set chosen) within SaveSpec's transaction, as SaveConsultHistory (.11.cs) writes them
		private void a(System.Data.SqlClient.SqlCommand p0, int p1, int p2, int p3)
		{
			SaveConsultHistory(p0, p1, p2, p3);
		}

		// 2.cs:555
		private C1.C1Report.C1Report a(string p0, EvviZo.DialogPrintSettingBloodCerti p1, int p2, int p3)
		{
			throw new NotSupportedException("FormConsultHistory.a");
		}

		// .8.cs:760
		private string BindImagePageList(System.Collections.Generic.List<string> p0)
		{
			throw new NotSupportedException("FormConsultHistory.BindImagePageList");
		}

		// .8.cs:759
		private string BindImageToArea(System.Collections.Generic.List<string> p0)
		{
			throw new NotSupportedException("FormConsultHistory.BindImageToArea");
		}

		// .8.cs:758
		private string BuildImageAreaHeader(System.Data.DataRow p0)
		{
			throw new NotSupportedException("FormConsultHistory.BuildImageAreaHeader");
		}

		// .3.cs:45
		private object c(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.c");
		}

		// .10.cs:175, 194, 336, 355, 468, 485, 641, 662: the record's check before a prevention record's
		// edit or delete is the exams' check (CheckRequestState)
		private bool checkConsultCertificateOutput(EvviZo.FormConsultHistory.ConsultTypeEnum p0, int p1, ref string p2)
		{
			return CheckRequestState(p0, p1, ref p2);
		}

		// .7.cs:372, .7.cs:392, .7.cs:400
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

		// .10.cs:757
		private bool checkMemoFilaria(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoFilaria");
		}

		// .10.cs:765
		private bool checkMemoKyoken(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoKyoken");
		}

		// .10.cs:761
		private bool checkMemoNomi(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoNomi");
		}

		// .10.cs:729
		private bool checkMemoType1(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoType1");
		}

		// .10.cs:733
		private bool checkMemoType2(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoType2");
		}

		// .10.cs:737
		private bool checkMemoType3(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoType3");
		}

		// .10.cs:741
		private bool checkMemoType4(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoType4");
		}

		// .10.cs:745
		private bool checkMemoType5(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoType5");
		}

		// .10.cs:749
		private bool checkMemoType6(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoType6");
		}

		// .10.cs:753
		private bool checkMemoVaccine(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkMemoVaccine");
		}

		// .7.cs:34, .7.cs:360
		private bool CheckSelectedDate(string p0)
		{
			return K(p0);
		}

		// .18.Designer.cs:551
		private void checkUpdateOrInsertDetial(EvviZo.DataSet_Vital p0)
		{
			throw new NotSupportedException("FormConsultHistory.checkUpdateOrInsertDetial");
		}

		// .16.Designer.cs:124
		private void ClearHistoryView()
		{
			throw new NotSupportedException("FormConsultHistory.ClearHistoryView");
		}

		// .17.cs:357
		private void ClearImageSelection()
		{
			throw new NotSupportedException("FormConsultHistory.ClearImageSelection");
		}

		// .17.cs:412
		private void copyPic(EvviZo.UserCtrlImagePane p0)
		{
			throw new NotSupportedException("FormConsultHistory.copyPic");
		}

		// .10.cs:183: the vaccine record's edit opens on its saved row, as VaccineEdit_Click
		// (.8.Designer.cs) opens it
		private void createHeartGuardFirstSettingToolStripMenuItem(int p0)
		{
			System.Data.DataTable table = new System.Data.DataTable();
			using (System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(global::g.kk.ypv() + global::w.ac.TBL_VACCINE + global::g.kk.acgt() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(p0) + global::g.kk.yqa(), global::w.ac.Q))
			{
				adapter.Fill(table);
			}
			System.Data.DataRow row = table.Rows[0];
			frm_vac_edit = new EvviZo.DialogVaccineAddEdit(mta, row, Microsoft.VisualBasic.CompilerServices.Operators.CompareString(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string)global::g.kk.ajkr()]), global::w.ac.pf, false) == 0);
			frm_vac_edit.ShowDialog(this);
		}

		// .10.cs:651: the rabies record's edit (OpenKyokenEdit, .8.Designer.cs)
		private void createHeartGuardFirstSettingToolStripMenuItem_Kyoken(int p0)
		{
			OpenKyokenEdit(p0);
		}

		// .10.cs:346: the heartworm record's edit (OpenFilariaEdit, .8.Designer.cs)
		private void createHeartGuardFirstSettingToolStripMenuItemFilaria(int p0)
		{
			OpenFilariaEdit(p0);
		}

		// .10.cs:476: the flea record's edit (OpenNomiEdit, .8.Designer.cs)
		private void createHeartGuardFirstSettingToolStripMenuItemNomi(int p0)
		{
			OpenNomiEdit(p0);
		}

		// .5.cs:108: the stool exam just saved gets its certificate's print setting, as its record's
		// link offers it (we, .9.cs)
		private void displayBenCurrent(int p0)
		{
			we(p0);
		}

		// .18.Designer.cs:310, .18.Designer.cs:335
		private void DispRegDatetime()
		{
			throw new NotSupportedException("FormConsultHistory.DispRegDatetime");
		}

		// .8.cs:620 (yf's copy OnWebBrowserElementClick): the filaria's links go to its dispatcher K
		private void ExecuteCeiteDisp(string p0, int p1)
		{
			K(p0, p1);
		}

		// .8.cs:608 (yf's copy OnWebBrowserElementClick): the urine exam's links go to its dispatcher H
		private void ExecuteCreateXray(string p0, int p1)
		{
			H(p0, p1);
		}

		// .8.cs:624 (yf's copy OnWebBrowserElementClick): the flea's links go to its dispatcher s
		private void ExecuteHoukaDisp(string p0, int p1)
		{
			s(p0, p1);
		}

		// .10.cs:700: the record of the kind is deleted and taken off its consult's items
		// (RemoveHistoryItem, .3.cs)
		private void executeMemo(string p0, int p1)
		{
			RemoveHistoryItem(p0, p1);
		}

		// .8.cs:616 (yf's copy OnWebBrowserElementClick): the vaccine's links go to its dispatcher q
		private void ExecutePlanDisp(string p0, int p1)
		{
			q(p0, p1);
		}

		// .8.cs:628 (yf's copy OnWebBrowserElementClick): the rabies's links go to its dispatcher d
		private void ExecuteSaison(string p0, int p1)
		{
			d(p0, p1);
		}

		// .8.cs:612 (yf's copy OnWebBrowserElementClick): the stool exam's links go to its dispatcher r
		private void ExecuteWebKarte(string p0, int p1)
		{
			r(p0, p1);
		}

		// .7.Designer.cs:1036
		private bool ExistsConsultHistory(int p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.ExistsConsultHistory");
		}

		// .8.cs:497
		private void FlowLayoutPanelResize()
		{
			throw new NotSupportedException("FormConsultHistory.FlowLayoutPanelResize");
		}

		// .10.cs:178, 197, 339, 358, 471, 488, 644, 665, 710, 716: where the exams' links draw the karte
		// again (wsh), the prevention records' do
		private void focusSearchText()
		{
			wsh();
		}

		// .15.cs:638, .8.Designer.cs:671
		private bool G(string p0)
		{
			return a((string)global::g.kk.anqj(), p0);
		}

		// .7.cs:347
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

		// .5.cs:101: the stool exam entered is saved on its day with the insert updateSqlOfBenExam
		// (.5.cs) builds
		private int getGABenRowIdx(EvviZo.DialogBenExamAddEdit p0)
		{
			return AddConsultItem(p0.ben_exam_date, (string)global::g.kk.anqd(), historyId => updateSqlOfBenExam(historyId, p0.ds_data) + (string)global::g.kk.yyi());
		}

		// .17.cs:557
		private void getGridData(System.Data.DataTable p0)
		{
			throw new NotSupportedException("FormConsultHistory.getGridData");
		}

		// .8.cs:761
		private string GetHtmlResultKantaiImageBtm(System.Collections.Generic.List<string> p0)
		{
			throw new NotSupportedException("FormConsultHistory.GetHtmlResultKantaiImageBtm");
		}

		// .17.cs:452
		private System.Drawing.Image getImageDataFromByte(System.Data.DataRow p0)
		{
			throw new NotSupportedException("FormConsultHistory.getImageDataFromByte");
		}

		// .14.Designer.cs:593
		private C1.C1Report.C1Report gq(string p0, EvviZo.DialogPrintSettingBloodCerti p1)
		{
			throw new NotSupportedException("FormConsultHistory.gq");
		}

		// .8.cs:436
		private void HistoryDisp(EvviZo.UserCtrlImageData p0)
		{
			throw new NotSupportedException("FormConsultHistory.HistoryDisp");
		}

		// 2.cs:369
		private void i(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.i");
		}

		// .8.cs:498
		private void ImageDataListResize()
		{
			throw new NotSupportedException("FormConsultHistory.ImageDataListResize");
		}

		// .18.Designer.cs:617, .18.Designer.cs:650
		private string insertESpecCommand(int p0, EvviZo.DataSet_Vital p1)
		{
			throw new NotSupportedException("FormConsultHistory.insertESpecCommand");
		}

		// .18.Designer.cs:543
		private string insertSpecCommand(EvviZo.DataSet_Vital p0)
		{
			throw new NotSupportedException("FormConsultHistory.insertSpecCommand");
		}

		// .18.Designer.cs:639
		private object insertSpecQuery(EvviZo.DataSet_Vital p0)
		{
			throw new NotSupportedException("FormConsultHistory.insertSpecQuery");
		}

		// .18.Designer.cs:541
		private bool isAddNew(string p0)
		{
			throw new NotSupportedException("FormConsultHistory.isAddNew");
		}

		// .7.cs:37
		private bool isExistNomi(string p0)
		{
			return wuw(p0);
		}

		// .15.cs:602, .15.cs:622, .15.cs:645, .15.cs:659
		private bool K(string p0)
		{
			try
			{
				using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.Q))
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

		// .16.Designer.cs:442
		private void LoadConsultTables()
		{
			throw new NotSupportedException("FormConsultHistory.LoadConsultTables");
		}

		// .18.Designer.cs:552
		private void LockCheckAnotherLock(string p0, ref w.CustomerRecord p1)
		{
			throw new NotSupportedException("FormConsultHistory.LockCheckAnotherLock");
		}

		// .18.Designer.cs:559
		private void LockDispose()
		{
			throw new NotSupportedException("FormConsultHistory.LockDispose");
		}

		// 2.cs:535
		private void m(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.m");
		}

		// .8.cs:87
		private C1.C1Report.C1Report MakeBenSubReport(string p0, System.Data.DataRow p1)
		{
			throw new NotSupportedException("FormConsultHistory.MakeBenSubReport");
		}

		// .8.cs:79: the urine exam's part of the urine and stool certificate (CreateHistoryReport)
		private C1.C1Report.C1Report MakeNyoSubReport(string p0, System.Data.DataRow p1)
		{
			return CreateHistoryReport(p0, p1);
		}

		// .8.cs:604 (yf's copy OnWebBrowserElementClick): the cat exam's links go to its dispatcher G
		private void MovejpgPageScroll(string p0, int p1)
		{
			G(p0, p1);
		}

		// .8.cs:600 (yf's copy OnWebBrowserElementClick): the filaria exam's links go to its dispatcher v
		private void MovejpgPageScrollEx(string p0, int p1)
		{
			v(p0, p1);
		}

		// .8.cs:592 (yf's copy OnWebBrowserElementClick): the comment's links go to its dispatcher t
		private void MoveWebPageScroll(string p0, int p1)
		{
			t(p0, p1);
		}

		// .8.cs:588 (yf's copy OnWebBrowserElementClick): the SOAP's links go to its dispatcher y
		private void MovewebPageScrollEx(string p0, int p1)
		{
			y(p0, p1);
		}

		// .12.cs:319
		private void nak(System.Data.DataRow p0, EvviZo.FormConsultHistory.ThumbnailFrame p1)
		{
			throw new NotSupportedException("FormConsultHistory.nak");
		}

		// .14.Designer.cs:759
		private C1.C1Report.C1Report nak(string p0, EvviZo.DialogPrintSettingCertiNyoBen p1)
		{
			return MakeExamDataReport(p0, p1);
		}

		// .9.cs:853
		private string nak(System.Collections.Generic.List<int> p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.nak");
		}

		// .8.cs:499
		private void NavigationButtonsResize()
		{
			throw new NotSupportedException("FormConsultHistory.NavigationButtonsResize");
		}

		// .16.cs:468, .16.cs:539, .16.cs:544, .16.cs:607
		private void nca(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.nca");
		}

		// .17.cs:554
		private void NotEditingDataGridViewChangeProcess()
		{
			throw new NotSupportedException("FormConsultHistory.NotEditingDataGridViewChangeProcess");
		}

		// .5.cs:165, .9.cs:608
		private void O(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.O");
		}

		// .18.Designer.cs:522
		private void PassCommand(object p0)
		{
			throw new NotSupportedException("FormConsultHistory.PassCommand");
		}

		// .17.cs:344
		private void pic_DoubleClick(EvviZo.UserCtrlImagePane p0)
		{
			throw new NotSupportedException("FormConsultHistory.pic_DoubleClick");
		}

		// .10.cs:555
		private string prepareTemplate(string p0)
		{
			throw new NotSupportedException("FormConsultHistory.prepareTemplate");
		}

		// .10.cs:162, .10.cs:326, .10.cs:456, .10.cs:632
		private void printMainLogic(string p0, int p1)
		{
			throw new NotSupportedException("FormConsultHistory.printMainLogic");
		}

		// .15.cs:124: wvt's edit is wuk's (FormConsultHistory2)
		private void Q(int p0, string p1)
		{
			c(p0, p1);
		}

		// .10.cs:688: a record changed meanwhile: the karte is drawn again (wsh)
		private void refreshList()
		{
			wsh();
		}

		// .10.cs:107, .10.cs:278, .10.cs:430, .10.cs:583
		private void replaceCommonItems(ref string p0, string p1, int p2)
		{
			throw new NotSupportedException("FormConsultHistory.replaceCommonItems");
		}

		// .16.Designer.cs:379, .16.Designer.cs:384, .16.Designer.cs:389, .16.Designer.cs:394
		private bool RequestCountLimit(EvviZo.FormConsultHistory.ConsultTypeEnum p0, int p1, ref string p2)
		{
			throw new NotSupportedException("FormConsultHistory.RequestCountLimit");
		}

		// .8.cs:596
		private object RetrieveExaminationEvent()
		{
			// The blood exam's edit takes the day shown, as KensaEdit_Click gives it.
			return wqv();
		}

		// .17.cs:410
		private void returnMail(EvviZo.UserCtrlImagePane p0)
		{
			throw new NotSupportedException("FormConsultHistory.returnMail");
		}

		// .18.Designer.cs:312, .18.Designer.cs:337
		private void selectchange_db_sainomi(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.selectchange_db_sainomi");
		}

		// .17.cs:358
		private void SelectImagePane(EvviZo.UserCtrlImagePane p0)
		{
			throw new NotSupportedException("FormConsultHistory.SelectImagePane");
		}

		// .8.cs:69
		private void SetExamReportData(C1.C1Report.C1Report p0, string p1, EvviZo.DialogPrintSettingCertiNyoBen p2)
		{
			throw new NotSupportedException("FormConsultHistory.SetExamReportData");
		}

		// .16.Designer.cs:443
		private void SetupHistoryGrid()
		{
			throw new NotSupportedException("FormConsultHistory.SetupHistoryGrid");
		}

		// .16.Designer.cs:125
		private void ShowHistory(System.Collections.Generic.List<object> p0)
		{
			throw new NotSupportedException("FormConsultHistory.ShowHistory");
		}

		// .9.cs:509: the urine exam's edit opens on its row of the pet's urine exams (mvm), with the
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

		// .6.cs:270, .6.cs:293, .6.cs:383
		private void U(string p0)
		{
			DialogVaccineAddEdit dialog = new DialogVaccineAddEdit(mta, global::w.ac.VAC_TYPE1_NAME, p0, new string[] { global::w.ac.VAC_TYPE1_NAME, global::w.ac.VAC_TYPE2_NAME }, true, false, DialogVaccineAddEdit.DispMode.Vac);
			dialog.ShowDialog(this);
		}

		// .15.cs:112, 2.cs:532: the blood exam's certificate print setting for the record, as the other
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

		// .18.Designer.cs:612, .18.Designer.cs:625, .18.Designer.cs:645
		private string updateESpecCommand(int p0, int p1, string p2)
		{
			throw new NotSupportedException("FormConsultHistory.updateESpecCommand");
		}

		// .8.cs:596 (yf's copy OnWebBrowserElementClick): the blood exam's links go to its dispatcher wvt
		private void UpdateImageJpgLoad(string p0, int p1, object p2)
		{
			wvt(p0, p1, Microsoft.VisualBasic.CompilerServices.Conversions.ToString(p2));
		}

		// .10.cs:703, .10.cs:708
		private void updateMemoState(string p0, int p1)
		{
			throw new NotSupportedException("FormConsultHistory.updateMemoState");
		}

		// .18.Designer.cs:547
		private string upDateSpecCommand(EvviZo.DataSet_Vital p0)
		{
			throw new NotSupportedException("FormConsultHistory.upDateSpecCommand");
		}

		// .15.cs:615, .8.Designer.cs:626
		private bool v(string p0)
		{
			return a((string)global::g.kk.anqn(), p0);
		}

		// .17.cs:350
		private void View_Voice(EvviZo.UserCtrlImagePane p0)
		{
			throw new NotSupportedException("FormConsultHistory.View_Voice");
		}

		// .8.Designer.cs:714, .9.cs:404
		private void W(System.Data.DataRow p0)
		{
			throw new NotSupportedException("FormConsultHistory.W");
		}

		// .13.cs:172
		private void w0(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.w0");
		}

		// .9.designer.cs:543
		private void w1cc(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.w1cc");
		}

		// .15.cs:250: r's link is wvi's (.9.cs)
		private void w5(int p0)
		{
			wG(p0);
		}

		// .15.cs:160: v's link is wva's (.9.cs)
		private void w6(int p0)
		{
			wx(p0);
		}

		// .8.Designer.cs:463, .8.Designer.cs:616: the rabies record's certificate print setting, as its
		// record's link opens it (wE)
		private void wA(int p0)
		{
			vaccineCertificateSettingToolStripMenuItem2(p0);
		}

		// .15.cs:142, .8.Designer.cs:644, .9.cs:215
		private void wa(int p0)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// The pet's filaria exams are read again (x), then the certificate opens for the exam.
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.Q))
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

		// .15.cs:220: H's link is wvg's (.9.cs)
		private void wB(int p0)
		{
			wh(p0);
		}

		// .15.cs:376: d's link is createKyotuPrint's (.10.cs)
		private void wC(int p0)
		{
			exportMemoKyoken(p0);
		}

		// .15.cs:118: the blood exam's link (mxk) goes where the other exams' go (ww, wg, w7, w8)
		private void wD(int p0)
		{
			wvk((string)global::g.kk.anqq(), p0);
		}

		// .15.cs:358: d's link is createKyotuPrint's (.10.cs)
		private void wE(int p0)
		{
			vaccineCertificateSettingToolStripMenuItem2(p0);
		}

		// .15.cs:370: d's link is createKyotuPrint's (.10.cs)
		private void wf(int p0)
		{
			exportConsultCertificateKyoken(p0);
		}

		// .15.cs:274: q's link is createVaccinePrint's (.10.cs)
		private void wH(int p0)
		{
			vaccineCertificateSettingToolStripMenuItem1(p0);
		}

		// .15.cs:316: K's link is createFilariaPrint's (.10.cs)
		private void wI(int p0)
		{
			exportConsultCertificateFilaria(p0);
		}

		// .15.cs:431: the SOAP's edit opens on its row of the day's SOAPs (myl, as wl finds it) and the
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

		// .10.cs:615, .10.cs:648: the pet's rabies records are read again (W, .16.cs), as the vaccines'
		// are (LoadVaccineHistory)
		private void willShowKyotuData()
		{
			mvc.Clear();
			ReadKarteTable(W);
		}

		// .10.cs:474: the pet's flea records are read again
		private void willShowNomiData()
		{
			LoadNomiHistory();
		}

		// .15.cs:304: K's link is createFilariaPrint's (.10.cs)
		private void wK(int p0)
		{
			filariaCertificateSettingToolStripMenuItem(p0);
		}

		// .15.cs:346: s's link is createNomiPrint's (.10.cs)
		private void wk(int p0)
		{
			exportMemoNomi(p0);
		}

		// .15.cs:214: H's link is wvg's (.9.cs)
		private void wL(int p0)
		{
			wW(p0);
		}

		// .15.cs:588: the comment's edit, after the record's check its delete makes (l, FormConsultHistory2)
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

		// .15.cs:340: s's link is createNomiPrint's (.10.cs)
		private void wn(int p0)
		{
			exportConsultCertificateNomi(p0);
		}

		// .15.cs:190: G's link is wvd's (.9.cs)
		private void wO(int p0)
		{
			wb(p0);
		}

		// .15.cs:262
		private void wo(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.wo");
		}

		// .17.cs:165, .17.cs:556
		private void WorksheetScrollLast()
		{
			throw new NotSupportedException("FormConsultHistory.WorksheetScrollLast");
		}

		// .15.cs:594: t's delete is wuz's (FormConsultHistory2)
		private void wP(int p0)
		{
			l(p0);
		}

		// .15.cs:286: q's link is createVaccinePrint's (.10.cs)
		private void wp(int p0)
		{
			exportConsultCertificate(p0);
		}

		// .15.Designer.cs:24
		private void wpr()
		{
			throw new NotSupportedException("FormConsultHistory.wpr");
		}

		// .15.Designer.cs:26
		private void wpv()
		{
			throw new NotSupportedException("FormConsultHistory.wpv");
		}

		// .11.cs:364
		private void wpx()
		{
			throw new NotSupportedException("FormConsultHistory.wpx");
		}

		// .15.Designer.cs:28
		private void wpz()
		{
			throw new NotSupportedException("FormConsultHistory.wpz");
		}

		// .11.cs:226
		private int wq(EvviZo.DialogVaccineAddEdit p0)
		{
			throw new NotSupportedException("FormConsultHistory.wq");
		}

		// 2.cs:260
		private string wq(EvviZo.DataSet_Vital p0)
		{
			throw new NotSupportedException("FormConsultHistory.wq");
		}

		// .12.cs:315
		private void wq(System.Data.DataRow p0, EvviZo.FormConsultHistory.ThumbnailFrame p1)
		{
			throw new NotSupportedException("FormConsultHistory.wq");
		}

		// .14.Designer.cs:656
		private C1.C1Report.C1Report wq(string p0, System.Data.DataRow p1)
		{
			throw new NotSupportedException("FormConsultHistory.wq");
		}

		// .3.cs:485
		private void wq(EvviZo.DataSet_Vital p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.wq");
		}

		// .9.cs:849
		private string wq(System.Collections.Generic.List<int> p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.wq");
		}

		// .9.cs:274, .9.cs:422, .9.cs:527, .9.cs:626: the memo of a record, as exportMemoMainLogic (.10.cs) puts it out for the same keys
		private void wq(string p0, string p1, int p2)
		{
			exportMemoMainLogic(p0, p1, p2);
		}

		// .9.cs:253: the pet's filaria exams are read again (x, .15.cs)
		private void wqd()
		{
			ReadKarteTable(x);
		}

		// .15.Designer.cs:30
		private void wqg()
		{
			throw new NotSupportedException("FormConsultHistory.wqg");
		}

		// .9.cs:371, .9.cs:401: the pet's cat exams are read again (c, .15.cs)
		private void wqi()
		{
			ReadKarteTable(c);
		}

		// .6.cs:126, .6.cs:165, .8.Designer.cs:632, .8.Designer.cs:677
		private void wqk()
		{
			// The day shown is read again, as the exam entries do after a save (.15.cs F).
			ShowConsultDay(wqv());
		}

		// .9.cs:508: the pet's urine exams are read again (gq, .15.cs)
		private void wqo()
		{
			ReadKarteTable(gq);
		}

		// .9.cs:607: the pet's stool exams are read again (F, .15.cs)
		private void wqq()
		{
			ReadKarteTable(F);
		}

		// Reads one of the karte's tables (the pet's records of a kind) with its reader on a connection
		// of its own.
		private void ReadKarteTable(Action<System.Data.SqlClient.SqlCommand> read)
		{
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.Q))
			{
				connection.Open();
				read(connection.CreateCommand());
			}
		}

		// .12.designer.cs:501, .6.cs:62, .8.Designer.cs:426, .8.Designer.cs:733
		private string wqv()
		{
			return ekarteConsultDateLabel.Text;
		}

		// .7.Designer.cs:941
		private void wqw()
		{
			throw new NotSupportedException("FormConsultHistory.wqw");
		}

		// .15.cs:154: v's link is wva's (.9.cs)
		private void wR(int p0)
		{
			w9(p0);
		}

		// .9.designer.cs:209
		private void wra()
		{
			throw new NotSupportedException("FormConsultHistory.wra");
		}

		// .6.cs:127
		private void wru()
		{
			throw new NotSupportedException("FormConsultHistory.wru");
		}

		// .7.Designer.cs:918
		private void wse()
		{
			throw new NotSupportedException("FormConsultHistory.wse");
		}

		// .8.Designer.cs:46, .9.cs:248 ... 621, 2.cs:205 ... 596: the karte is drawn again with the day
		// shown read again (wqk)
		private void wsh()
		{
			wqk();
		}

		// .11.cs:232: the pet's vaccines are read again (LoadVaccineHistory), as the certificate's
		// setting reads them (vaccineCertificateSettingToolStripMenuItem1)
		private void wsm()
		{
			LoadVaccineHistory();
		}

		// .15.Designer.cs:22
		private void wso()
		{
			throw new NotSupportedException("FormConsultHistory.wso");
		}

		// .15.cs:184: G's link is wvd's (.9.cs)
		private void wT(int p0)
		{
			wF(p0);
		}

		// .12.cs:467, .12.cs:488
		private void wtf()
		{
			// The attachment list starts again from no page.
			ekarteImgDataPageCurLabel.Text = "";
			ekarteImgDataPageCountLabel.Text = "";
			imageDataPageCurLabel.Text = "";
			imageDataPageCountLabel.Text = "";
		}

		// .12.cs:466, .12.cs:487
		private void wtj()
		{
			// A list still being read is stopped first.
			StopLoadThread();
		}

		// .13.cs:117, .13.cs:147, .13.cs:154, .13.cs:162
		private void wtk()
		{
			throw new NotSupportedException("FormConsultHistory.wtk");
		}

		// .19.designer.cs:135
		private void wtu()
		{
			throw new NotSupportedException("FormConsultHistory.wtu");
		}

		// .15.cs:244: r's link is wvi's (.9.cs)
		private void wU(int p0)
		{
			wv(p0);
		}

		// .15.cs:548
		private void wu(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.wu");
		}

		// .21.designer.cs:758
		private bool wug(int p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.wug");
		}

		// .9.designer.cs:289
		private string wuh(string p0)
		{
			throw new NotSupportedException("FormConsultHistory.wuh");
		}

		// .21.designer.cs:742: the blood exam entered is saved on its day with the insert .12.cs builds
		private int wum(EvviZo.DialogKensaAddEdit p0)
		{
			return AddConsultItem(p0.kensadata.kensa_date, (string)global::g.kk.anqq(), historyId => a(p0, historyId));
		}

		// .12.cs:473
		private System.Collections.Generic.IEnumerable<object> wup(string p0)
		{
			throw new NotSupportedException("FormConsultHistory.wup");
		}

		// .9.cs:872
		private string wuu(int p0, string p1)
		{
			throw new NotSupportedException("FormConsultHistory.wuu");
		}

		// .16.cs:23, .6.cs:527, .6.cs:556
		private bool wuv(string p0)
		{
			return a((string)global::g.kk.anpv(), p0);
		}

		// .16.cs:57
		private bool wuw(string p0)
		{
			return a((string)global::g.kk.anpt(), p0);
		}

		// .13.cs:174
		private void wV(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.wV");
		}

		// .9.cs:233, .9.cs:385, .9.cs:492, .9.cs:591
		private void wvk(string p0, int p1)
		{
			throw new NotSupportedException("FormConsultHistory.wvk");
		}

		// .9.cs:857
		private string wvn(int p0)
		{
			throw new NotSupportedException("FormConsultHistory.wvn");
		}

		// .14.cs:488, .9.cs:767: the vaccines' ids in the order getVvpCode (.10.cs) reads them
		private System.Collections.Generic.List<int> wvw(System.Collections.Generic.List<int> p0)
		{
			return getVvpCode(p0);
		}

		// .13.cs:173
		private void wvx(object p0)
		{
			throw new NotSupportedException("FormConsultHistory.wvx");
		}

		// .14.cs:509, .9.cs:778: the heartworm records' ids in the order getPhpCode (.10.cs) reads them
		private System.Collections.Generic.List<int> wvy(System.Collections.Generic.List<int> p0)
		{
			return getPhpCode(p0);
		}

		// .21.designer.cs:748: the blood exam just saved gets its certificate's print setting (u), as
		// the other exams' entries open theirs after saving (.8.Designer.cs wa, wc, wQ)
		private void wwe(int p0, int p1)
		{
			u(p0);
		}

		// .15.cs:322: K's link is createFilariaPrint's (.10.cs)
		private void wY(int p0)
		{
			exportMemoFilaria(p0);
		}

		// .15.cs:292: q's link is createVaccinePrint's (.10.cs)
		private void wZ(int p0)
		{
			exportMemo_VaccineV2(p0);
		}

		// .14.cs:530, .9.cs:789: the flea records' ids in the order getPinCode (.10.cs) reads them
		private System.Collections.Generic.List<int> x(System.Collections.Generic.List<int> p0)
		{
			return getPinCode(p0);
		}

		// .3.cs:210: the pet gets a consult on the day and its id (GetHistoryId makes it), as K does
		private int x(string p0)
		{
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.Q))
			{
				connection.Open();
				return GetHistoryId(p0, connection.CreateCommand());
			}
		}

		// .7.cs:327, .7.cs:629, .7.cs:636, .7.cs:641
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
