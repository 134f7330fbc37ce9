using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
		private void FormClosing_FilariaExamAdd(object sender, FormClosingEventArgs e)
		{
			FilariaExamAdd_FormClosing(sender, e);
		}

		private void FormClosing_NyoExamAdd(object sender, FormClosingEventArgs e)
		{
			NyoExamAddEdit_FormClosing(sender, e);
		}

		private void Label37_MouseEnter(object sender, EventArgs e)
		{
			label_EnabledChanged(sender, e);
		}

		private void Label37_MouseLeave(object sender, EventArgs e)
		{
			HideLabelToolTip(sender, e);
		}

		private void bkDigestLabel_MouseEnter(object sender, EventArgs e)
		{
			label_EnabledChanged(sender, e);
		}

		private void bkEntBactLabel_MouseEnter(object sender, EventArgs e)
		{
			label_EnabledChanged(sender, e);
		}

		private void bkLabel_MouseLeave(object sender, EventArgs e)
		{
			HideLabelToolTip(sender, e);
		}

		private void bkParasite1Label_MouseEnter(object sender, EventArgs e)
		{
			label_EnabledChanged(sender, e);
		}

		private void ekarteConsultDateNextButton_Paint(object sender, PaintEventArgs e)
		{
			title_Last_Paint(sender, e);
		}

		private void ekarteConsultDatePrevButton_Paint(object sender, PaintEventArgs e)
		{
			title_Next_Paint(sender, e);
		}

		private void ekarteImgDataNextPageButton_Click(object sender, EventArgs e)
		{
			OnNextDataList(sender, e);
		}

		private void ekarteImgDataNextPageButton_Paint(object sender, PaintEventArgs e)
		{
			title_Last_Paint(sender, e);
		}

		private void ekarteImgDataPrevPageButton_Click(object sender, EventArgs e)
		{
			OnPrevDataList(sender, e);
		}

		private void ekarteImgDataPrevPageButton_Paint(object sender, PaintEventArgs e)
		{
			title_Next_Paint(sender, e);
		}

		private void fkEditButton_Click(object sender, EventArgs e)
		{
			FilariaExamEdit_Click(sender, e);
		}

		private void imageDataNextPageButton_Click(object sender, EventArgs e)
		{
			OnNextDataList(sender, e);
		}

		private void imageDataPrevPageButton_Click(object sender, EventArgs e)
		{
			OnPrevDataList(sender, e);
		}

		private void kyokenEditButton_Click(object sender, EventArgs e)
		{
			KyokenEdit_Click(sender, e);
		}

		private void nkEditButton_Click(object sender, EventArgs e)
		{
			NekoExamEdit_Click(sender, e);
		}

		private void nomiEditButton_Click(object sender, EventArgs e)
		{
			NomiEdit_Click(sender, e);
		}

		private void nySedResultLabel_MouseEnter(object sender, EventArgs e)
		{
			label_EnabledChanged(sender, e);
		}

		private void nySedResultLabel_MouseLeave(object sender, EventArgs e)
		{
			HideLabelToolTip(sender, e);
		}

		private void tab_SelectedIndexChanging(object sender, C1.Win.C1Command.SelectedIndexChangingEventArgs e)
		{
			Tab_SelectedIndexChanging(sender, e);
		}

		private void vitalControl_Edit(object sender, EventArgs e)
		{
			VitalEdit_Click(sender, e);
		}

		// Handlers the wrappers and InitializeComponent wire whose bodies no piece holds yet.

		private void BtnConsultHistoryCancel_Click(object sender, EventArgs e)
		{
		}

		private void BtnConsultHistoryClose_Click(object sender, EventArgs e)
		{
		}

		private void BtnDetail_Clicked(object sender, EventArgs e)
		{
		}

		private void BtnKarte_Clicked(object sender, EventArgs e)
		{
		}

		private void BtnReload_Clicked(object sender, EventArgs e)
		{
		}

		private void Btn_Clicked(object sender, EventArgs e)
		{
		}

		private void Button1_Click(object sender, EventArgs e)
		{
		}

		private void ButtonDeleteByoto_Click(object sender, EventArgs e)
		{
		}

		private void ButtonDetailRep_Click(object sender, EventArgs e)
		{
		}

		private void ButtonDetailSoap_Click(object sender, EventArgs e)
		{
		}

		private void ButtonEnlargement_Click(object sender, EventArgs e)
		{
		}

		private void ButtonKagenitaisaku_Click(object sender, EventArgs e)
		{
		}

		private void ButtonKarteSoap_Click(object sender, EventArgs e)
		{
		}

		private void ButtonKilo_Click(object sender, EventArgs e)
		{
		}

		private void ButtonKirokuKakunin_Click(object sender, EventArgs e)
		{
		}

		private void ButtonWeightHistory_Click(object sender, EventArgs e)
		{
		}

		private void DeleteRepButton_Click(object sender, EventArgs e)
		{
		}

		private void DeleteSoapButton_Click(object sender, EventArgs e)
		{
		}

		private void DropDownClosed(object sender, FormClosedEventArgs e)
		{
		}

		private void FormClosed_selectedDayNomi(object sender, FormClosingEventArgs e)
		{
			NomiAddEdit_FormClosing(sender, e);
		}

		private void GrdByoto_KeyUp(object sender, KeyEventArgs e)
		{
		}

		private void GrdKI_KeyUp(object sender, KeyEventArgs e)
		{
		}

		private void GrdRep_CellChanged(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
		}

		private void GrdRep_DynamicCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
		}

		private void GrdRep_KeyUp(object sender, KeyEventArgs e)
		{
		}

		private void GrdSoap_DynamicCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
		}

		private void GrdSoap_KeyUp(object sender, KeyEventArgs e)
		{
		}

		private void GridByoto_Clicked(object sender, EventArgs e)
		{
		}

		private void GridRep_Clicked(object sender, EventArgs e)
		{
		}

		private void GridSoap_Clicked(object sender, EventArgs e)
		{
		}

		private void Grid_MouseClick(object sender, MouseEventArgs e)
		{
		}

		private void PictureDibTitleItemLastTimerTick(object sender, EventArgs e)
		{
		}

		private void PictureDibTitleItemNextTimerTick(object sender, EventArgs e)
		{
		}

		private void __nd4735e3a265e16eee03f5971(object sender, PaintEventArgs e)
		{
		}

		private void addConsultButton_Click(object sender, EventArgs e)
		{
		}

		private void benExamButton_Click(object sender, EventArgs e)
		{
			printBenCertificate_Click(sender, e);
		}

		private void bkDelButton_Click(object sender, EventArgs e)
		{
			RemoveHistoryItem((string)global::g.kk.anqd(), Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void bkEditButton_Click(object sender, EventArgs e)
		{
			benExamItem_Click(sender, e);
		}

		private void bkGrid_SelChange(object sender, EventArgs e)
		{
			// The selected stool exam goes to the panel's print, delete and edit buttons (grid row N is row N - 1 of mvq).
			int index = bkGrid.Row - bkGrid.Rows.Fixed;
			object id = index >= 0 && mvq != null && index < mvq.Rows.Count ? mvq.Rows[index][(string)global::g.kk.anqy()] : null;
			benExamButton.Tag = id;
			bkDelButton.Tag = id;
			bkEditButton.Tag = id;
		}

		private void bkNewDropDownButton_MouseClick(object sender, MouseEventArgs e)
		{
			FormSelectConsultDay selectDay = new FormSelectConsultDay();
			selectDay.Tag = "ben_exam";
			selectDay.Location = bkNewDropDownButton.PointToScreen(new System.Drawing.Point(-1, bkNewDropDownButton.Height - 2));
			selectDay.FormClosed += FormClosed_Chushi_AdviceSave;
			selectDay.Show();
		}

		private void btnAairy_Click(object sender, EventArgs e)
		{
		}

		private void btnReloadRep_Click(object sender, EventArgs e)
		{
		}

		private void btnReloadSoap_Click(object sender, EventArgs e)
		{
		}

		private void c1FlexGridByoto_SelChange(object sender, EventArgs e)
		{
		}

		private void c1FlexGridKI_SelChange(object sender, EventArgs e)
		{
		}

		private void c1FlexGridRep_SelChange(object sender, EventArgs e)
		{
		}

		private void c1FlexGridSoap_SelChange(object sender, EventArgs e)
		{
		}

		private void c1FlexGrid_Clicked(object sender, EventArgs e)
		{
		}

		private void d4(object sender, EventArgs e)
		{
		}

		private void d6(object sender, EventArgs e)
		{
		}

		private void dC(object sender, EventArgs e)
		{
		}

		private void dD(object sender, EventArgs e)
		{
		}

		private void dU(object sender, EventArgs e)
		{
		}

		private void dV(object sender, EventArgs e)
		{
		}

		private void dailyWebBrowser_DocumentCompleted(object sender, WebBrowserDocumentCompletedEventArgs e)
		{
		}

		private void dailyWebBrowser_PreviewKeyDown(object sender, PreviewKeyDownEventArgs e)
		{
		}

		private void df(object sender, EventArgs e)
		{
		}

		private void dispHistoryRadio_Click(object sender, EventArgs e)
		{
		}

		private void dispOneRadio_Click(object sender, EventArgs e)
		{
		}

		private void dp(object sender, EventArgs e)
		{
		}

		private void eQ(object sender, EventArgs e)
		{
		}

		private void ekarteAddConsultButton_Click(object sender, EventArgs e)
		{
		}

		private void ekarteAddConsultTodayButton_Click(object sender, EventArgs e)
		{
		}

		private void ekarteConsultDateGrid_SelChange(object sender, EventArgs e)
		{
		}

		private void ekarteConsultDateNextButton_Click(object sender, EventArgs e)
		{
		}

		private void ekarteConsultDatePrevButton_Click(object sender, EventArgs e)
		{
		}

		private void ekarteConsultDateTodayButton_Click(object sender, EventArgs e)
		{
		}

		private void ekarteConsultHistoryAddSelectDateButton_Click(object sender, EventArgs e)
		{
		}

		private void ekarteImgAddButton_Click(object sender, EventArgs e)
		{
		}

		private void ekarteImgDataRadio_CheckedChanged(object sender, EventArgs e)
		{
		}

		private void ekarteKensaAddDropDownButton_Click(object sender, EventArgs e)
		{
			ekarteKensaComboBox.DroppedDown = true;
		}

		private void ekarteKensaComboBox_SelectionChangeCommitted(object sender, EventArgs e)
		{
			// The chosen exam is added to the consult day the e-karte shows.
			string day = wqv();
			switch (ekarteKensaComboBox.SelectedIndex)
			{
				case 0:
					Z(day);
					break;
				case 1:
					I(day);
					break;
				case 2:
					Y(day);
					break;
				case 3:
					n(day);
					break;
				case 4:
					k(day);
					break;
			}
		}

		private void ekarteMedRecAddButton_Click(object sender, EventArgs e)
		{
		}

		private void ekarteMemoAddButton_Click(object sender, EventArgs e)
		{
		}

		private void ekarteMovieAddButton_Click(object sender, EventArgs e)
		{
		}

		private void ekarteSchemaAddButton_Click(object sender, EventArgs e)
		{
		}

		private void ekarteSoapAddButton_Click(object sender, EventArgs e)
		{
		}

		private void ekarteSpecAddButton_Click(object sender, EventArgs e)
		{
		}

		private void ekarteSpecAllRadio_CheckedChanged(object sender, EventArgs e)
		{
		}

		private void ekarteSpecDetailGrid_MouseDoubleClick(object sender, MouseEventArgs e)
		{
		}

		private void ekarteSpecDetailGrid_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
		}

		private void ekarteSpecSelectComboBox_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		private void ekarteSpecSelectDateRadio_CheckedChanged(object sender, EventArgs e)
		{
		}

		private void ekarteTreatAddButton_Click(object sender, EventArgs e)
		{
		}

		private void ekarteViewerButton_Click(object sender, EventArgs e)
		{
		}

		private void ekarteYobouAddDropDownButton_Click(object sender, EventArgs e)
		{
			ekarteYobouComboBox.DroppedDown = true;
		}

		private void ekarteYobouComboBox_SelectionChangeCommitted(object sender, EventArgs e)
		{
			// The chosen prevention is added to the consult day the e-karte shows.
			string day = wqv();
			switch (ekarteYobouComboBox.SelectedIndex)
			{
				case 0:
					if (K(day))
					{
						U(day);
					}
					break;
				case 1:
					__n4b227777d4dd1fc61c6f884f(day);
					break;
				case 2:
					i(day);
					break;
				case 3:
					l(day);
					break;
			}
		}

		private void ektePdfAddButton_Click(object sender, EventArgs e)
		{
		}

		private void ektePrescriptionAddButton_Click(object sender, EventArgs e)
		{
		}

		private void fiDropDownButton_MouseClick(object sender, MouseEventArgs e)
		{
			DropDownSelectDataNonePvnt dropDown = new DropDownSelectDataNonePvnt(fiDropDownButton.PointToScreen(new System.Drawing.Point(-1, fiDropDownButton.Height - 2)), "");
			dropDown.FormClosed += DropDownFilaria_FormClosed;
			dropDown.Show();
		}

		private void fkDateLabel_TextChanged(object sender, EventArgs e)
		{
		}

		private void fkDelButton_Click(object sender, EventArgs e)
		{
			RemoveHistoryItem((string)global::g.kk.anqn(), Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void fkGrid_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
			ExamGrid_OwnerDrawCell(sender, e);
		}

		private void fkGrid_SelChange(object sender, EventArgs e)
		{
			// The selected filaria exam goes to the panel's print, delete and edit buttons (grid row N is row N - 1 of mvi).
			int index = fkGrid.Row - fkGrid.Rows.Fixed;
			object id = index >= 0 && mvi != null && index < mvi.Rows.Count ? mvi.Rows[index][(string)global::g.kk.anqv()] : null;
			fkPrintButton.Tag = id;
			fkDelButton.Tag = id;
			fkEditButton.Tag = id;
		}

		private void fkNewDropDownButton_MouseClick(object sender, MouseEventArgs e)
		{
			FormSelectConsultDay selectDay = new FormSelectConsultDay();
			selectDay.Tag = "fila_exam";
			selectDay.Location = fkNewDropDownButton.PointToScreen(new System.Drawing.Point(-1, fkNewDropDownButton.Height - 2));
			selectDay.FormClosed += FormClosed_Chushi_AdviceSave;
			selectDay.Show();
		}

		private void fkPrintButton_Click(object sender, EventArgs e)
		{
			wa(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void g5(object sender, EventArgs e)
		{
		}

		private void gX(object sender, EventArgs e)
		{
		}

		private void h(object sender, FormClosingEventArgs e)
		{
			FilariaExamAdd_FormClosing(sender, e);
		}

		private void historyGrid_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
		}

		private void historyGrid_Paint(object sender, PaintEventArgs e)
		{
		}

		private void imageDataRadio_Click(object sender, EventArgs e)
		{
		}

		private void kenTab_SelectedTabChanged(object sender, EventArgs e)
		{
		}

		private void kensaFormatComboBox_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		private void kngraphCloseButton_Click(object sender, EventArgs e)
		{
			__n2c624232cdd221771294dfbb(false);
		}

		private void kyDelButton_Click(object sender, EventArgs e)
		{
			RemoveHistoryItem((string)global::g.kk.anpq(), Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void kyDropDownButton_MouseClick(object sender, MouseEventArgs e)
		{
			frm_selectday_ky = new FormSelectConsultDay();
			frm_selectday_ky.Location = kyDropDownButton.PointToScreen(new System.Drawing.Point(-1, kyDropDownButton.Height - 2));
			frm_selectday_ky.FormClosed += (closedSender, closedArgs) =>
			{
				FormSelectConsultDay selectDay = (FormSelectConsultDay)closedSender;
				bool isOk = selectDay.is_ok;
				string selectedDay = selectDay.selected_day;
				selectDay.Dispose();
				if (isOk)
				{
					l(selectedDay);
				}
			};
			frm_selectday_ky.Show();
		}

		private void kyPrintButton_Click(object sender, EventArgs e)
		{
			vaccineCertificateSettingToolStripMenuItem2(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void lblTerm_Click(object sender, EventArgs e)
		{
		}

		private void nat(object sender, EventArgs e)
		{
		}

		private void nbb(object sender, EventArgs e)
		{
		}

		private void nbu(object sender, EventArgs e)
		{
		}

		private void nbv(object sender, EventArgs e)
		{
		}

		private void nbw(object sender, EventArgs e)
		{
		}

		private void nkDelButton_Click(object sender, EventArgs e)
		{
			RemoveHistoryItem((string)global::g.kk.anqj(), Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void nkGrid_SelChange(object sender, EventArgs e)
		{
			// The selected cat exam goes to the panel's print, delete and edit buttons (grid row N is row N - 1 of mvk).
			int index = nkGrid.Row - nkGrid.Rows.Fixed;
			object id = index >= 0 && mvk != null && index < mvk.Rows.Count ? mvk.Rows[index][(string)global::g.kk.anqw()] : null;
			nkPrintButton.Tag = id;
			nkDelButton.Tag = id;
			nkEditButton.Tag = id;
		}

		private void nkNewDropDownButton_MouseClick(object sender, MouseEventArgs e)
		{
			FormSelectConsultDay selectDay = new FormSelectConsultDay();
			selectDay.Tag = "neko_exam";
			selectDay.Location = nkNewDropDownButton.PointToScreen(new System.Drawing.Point(-1, nkNewDropDownButton.Height - 2));
			selectDay.FormClosed += FormClosed_Chushi_AdviceSave;
			selectDay.Show();
		}

		private void nkPrintButton_Click(object sender, EventArgs e)
		{
			wc(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void nomiDelButton_Click(object sender, EventArgs e)
		{
			RemoveHistoryItem((string)global::g.kk.anpt(), Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void nomiDropDownButton_MouseClick(object sender, MouseEventArgs e)
		{
			frm_selectday_nomi = new FormSelectConsultDay();
			frm_selectday_nomi.Location = nomiDropDownButton.PointToScreen(new System.Drawing.Point(-1, nomiDropDownButton.Height - 2));
			frm_selectday_nomi.Show();
		}

		private void nomiPrintButton_Click(object sender, EventArgs e)
		{
			exportConsultCertificateNomi(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void nyDelButton_Click(object sender, EventArgs e)
		{
			RemoveHistoryItem((string)global::g.kk.anqg(), Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void nyEditButton_Click(object sender, EventArgs e)
		{
			if (!global::w.e.CheckLicense(true))
			{
				return;
			}
			T(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void nyGrid_SelChange(object sender, EventArgs e)
		{
			// The selected urine exam goes to the panel's delete and edit buttons (grid row N is row N - 1 of mvm).
			int index = nyGrid.Row - nyGrid.Rows.Fixed;
			object id = index >= 0 && mvm != null && index < mvm.Rows.Count ? mvm.Rows[index][(string)global::g.kk.anqx()] : null;
			nyDelButton.Tag = id;
			nyEditButton.Tag = id;
		}

		private void nyNewDropDownButton_MouseClick(object sender, MouseEventArgs e)
		{
			FormSelectConsultDay selectDay = new FormSelectConsultDay();
			selectDay.Tag = "nyo_exam";
			selectDay.Location = nyNewDropDownButton.PointToScreen(new System.Drawing.Point(-1, nyNewDropDownButton.Height - 2));
			selectDay.FormClosed += FormClosed_Chushi_AdviceSave;
			selectDay.Show();
		}

		private void sJ(object sender, EventArgs e)
		{
		}

		private void sX(object sender, EventArgs e)
		{
		}

		private void tab_MeasureTab(object sender, C1.Win.C1Command.MeasureTabEventArgs e)
		{
		}

		private void tab_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		private void typical1Radio_Click(object sender, EventArgs e)
		{
		}

		private void typical2Radio_Click(object sender, EventArgs e)
		{
		}

		private void typical3Radio_Click(object sender, EventArgs e)
		{
		}

		private void vaNewDropDownButton_MouseClick(object sender, MouseEventArgs e)
		{
			DropDownSelectDataNonePvnt dropDown = new DropDownSelectDataNonePvnt(vaNewDropDownButton.PointToScreen(new System.Drawing.Point(-1, vaNewDropDownButton.Height - 2)), "");
			dropDown.FormClosed += DropDownVaccine_FormClosed;
			dropDown.Show();
		}

		private void w4(object sender, KeyPressEventArgs e)
		{
		}

		private void wj(object sender, EventArgs e)
		{
		}

		private void y0(object sender, EventArgs e)
		{
		}

		private void y1(object sender, EventArgs e)
		{
		}

		private void y3(object sender, EventArgs e)
		{
		}

		private void y5(object sender, EventArgs e)
		{
		}

		private void y7(object sender, EventArgs e)
		{
		}

		private void yB(object sender, EventArgs e)
		{
		}

		private void yF(object sender, EventArgs e)
		{
		}

		private void yJ(object sender, EventArgs e)
		{
		}

		private void yK(object sender, EventArgs e)
		{
		}

		private void yL(object sender, EventArgs e)
		{
		}

		private void yQ(object sender, EventArgs e)
		{
		}

		private void yR(object sender, EventArgs e)
		{
		}

		private void yU(object sender, EventArgs e)
		{
		}

		private void yV(object sender, EventArgs e)
		{
		}

		private void yW(object sender, EventArgs e)
		{
		}

		private void ya(object sender, EventArgs e)
		{
		}

		private void yb(object sender, EventArgs e)
		{
		}

		private void yc(object sender, EventArgs e)
		{
		}

		private void yd(object sender, EventArgs e)
		{
		}

		private void yf(object sender, EventArgs e)
		{
		}

		private void yg(object sender, EventArgs e)
		{
		}

		private void yo(object sender, EventArgs e)
		{
		}

		private void yq(object sender, EventArgs e)
		{
		}

		private void yr(object sender, EventArgs e)
		{
		}

		private void ys(object sender, EventArgs e)
		{
		}

		private void yv(object sender, EventArgs e)
		{
		}

		private void yw(object sender, EventArgs e)
		{
		}

		private void yx(object sender, EventArgs e)
		{
		}

		private void yy(object sender, EventArgs e)
		{
		}

		// Handlers of the dialogs and grids under the obfuscated names the wrappers and ќ use.

		private void E(object sender, PaintEventArgs e)
		{
			OverlayPaint(sender, e);
		}

		private void W(object sender, C1.Win.C1FlexGrid.BeforeMouseDownEventArgs e)
		{
			Grid_BeforeMouseDown(sender, e);
		}

		private void h(object sender, C1.Win.C1FlexGrid.RangeEventArgs e)
		{
			GridRangeEvent(sender, e);
		}

		private void w9(object sender, MouseEventArgs e)
		{
		}

		private void G(object sender, FormClosingEventArgs e)
		{
			DialogBenExamAddEdit_Closing(sender, e);
		}

		private void G(object sender, FormClosedEventArgs e)
		{
		}

		private void H(object sender, FormClosingEventArgs e)
		{
			DialogBenExamAddEdit_Closing(sender, e);
		}

		private void Q(object sender, FormClosingEventArgs e)
		{
			FilariaAddEdit_FormClosing(sender, e);
		}

		private void s(object sender, FormClosingEventArgs e)
		{
			FilariaAddEdit_FormClosing(sender, e);
		}

		private void W(object sender, FormClosingEventArgs e)
		{
			KyokenAddEdit_FormClosing(sender, e);
		}

		private void __n6b86b273ff34fce19d6b804e(object sender, FormClosingEventArgs e)
		{
			KyokenAddEdit_FormClosing(sender, e);
		}

		private void __n6b86b273ff34fce19d6b804e(object sender, FormClosedEventArgs e)
		{
		}

		private void __n7902699be42c8a8e46fbbb45(object sender, FormClosingEventArgs e)
		{
			NomiAddEdit_FormClosing(sender, e);
		}

		private void y(object sender, FormClosingEventArgs e)
		{
			NomiAddEdit_FormClosing(sender, e);
		}

		private void __n7902699be42c8a8e46fbbb45(object sender, FormClosedEventArgs e)
		{
			frm_selectday_va_FormClosed(sender, e);
		}

		private void a(object sender, FormClosedEventArgs e)
		{
			frm_item_va_FormClosed(sender, e);
		}

		private void b(object sender, FormClosingEventArgs e)
		{
		}

		private void q(object sender, FormClosingEventArgs e)
		{
		}

		private void r(object sender, FormClosingEventArgs e)
		{
			DialogConsultComment_FormClosing(sender, e);
		}

		private void z(object sender, FormClosingEventArgs e)
		{
			DialogConsultComment_FormClosing(sender, e);
		}

		private void h(object sender, FormClosedEventArgs e)
		{
		}

		private void __n2c624232cdd221771294dfbb(object sender, FormClosingEventArgs e)
		{
			NyoExamAddEdit_FormClosing(sender, e);
		}

		private void wi(object sender, KeyPressEventArgs e)
		{
		}

		private void wq(object sender, C1.Win.C1Command.SelectedIndexChangingEventArgs e)
		{
		}

		// WM_SETREDRAW (muf) stops and restarts the drawing of a control while it is refilled.
		[DllImport("user32.dll")]
		private static extern IntPtr SendMessage(HandleRef hWnd, int msg, IntPtr wParam, IntPtr lParam);

		// Image.GetThumbnailImageAbort callbacks: thumbnails are never cancelled.
		private bool wrj()
		{
			return false;
		}

		private bool wpk()
		{
			return false;
		}
	}
}
