/*
 * Connects the consult-history form's control events to its shared work. Many handlers only
 * forward to a method elsewhere in the class. The rest follow one pattern: take the selected grid
 * row, check the license, open a dialog or run one SQL statement, then show the affected day
 * again. Edit paths read GetShownConsultDate before the dialog opens and redisplay that same date
 * afterwards. The exam grids' SelChange handlers store the selected record id in the Tag of their
 * panel buttons, and the print, delete and edit handlers read it back from that Tag.
 */
using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
		private void FormClosing_FilariaExamAdd(object sender, FormClosingEventArgs e)
		{
			// The sender is the closing dialog and is passed on unchanged, so the shared handler
			// can read its results.
			FilariaExamAdd_FormClosing(sender, e);
		}

		private void FormClosing_NyoExamAdd(object sender, FormClosingEventArgs e)
		{
			NyoExamAddEdit_FormClosing(sender, e);
		}

		private void Label37_MouseEnter(object sender, EventArgs e)
		{
			// Mouse enter and leave are paired: enter goes to label_EnabledChanged and leave to
			// HideLabelToolTip, the same pair the bk and nySedResult labels use.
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
			// Next buttons paint through title_Last_Paint and previous buttons through
			// title_Next_Paint, here and for the image page buttons.
			title_Last_Paint(sender, e);
		}

		private void ekarteConsultDatePrevButton_Paint(object sender, PaintEventArgs e)
		{
			title_Next_Paint(sender, e);
		}

		private void ekarteImgDataNextPageButton_Click(object sender, EventArgs e)
		{
			// Both image panels page through the same OnNextDataList and OnPrevDataList, so paging
			// behaves alike from either panel.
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
			// The edit buttons of the prevention and exam panels each forward to their record's
			// edit method with the same sender, whose Tag carries the record id where a SelChange
			// handler set it.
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
			// The C1 tab's changing event is passed on with its args, so the handler can still
			// cancel the tab change through them.
			Tab_SelectedIndexChanging(sender, e);
		}

		private void vitalControl_Edit(object sender, EventArgs e)
		{
			VitalEdit_Click(sender, e);
		}

		// Handlers the wrappers and InitializeComponent wire.

		private void BtnConsultHistoryCancel_Click(object sender, EventArgs e)
		{
			// Cancel leaves the karte as close does: nothing is held open to throw away.
			BtnConsultHistoryClose_Click(sender, e);
		}

		private void BtnConsultHistoryClose_Click(object sender, EventArgs e)
		{
			// Back to the customer screen, which both openers of the karte (reception, customer
			// screen) set to the karte's customer.
			global::w.EtcFunction.BeforeModeChange();
			// BeforeModeChange runs before the mode is switched to MODE_CUSTINFO, and the hiding
			// event is raised last with this handler's sender and args.
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_CUSTINFO;
			OnFormHiding(sender, e);
		}

		private void BtnDetail_Clicked(object sender, EventArgs e)
		{
			// The pet's visits and hospitalizations, with their edit, in their dialog; the ward list
			// is read again after it.
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				// Without a license the handler ends before the dialog is built;
				// CheckLicense(true) is the gate most editing handlers here use.
				return;
			}
			// The using block disposes the dialog as soon as it closes, and the ward list is
			// reloaded whatever the dialog result was.
			using (DialogReceptionHistory dialog = new DialogReceptionHistory(CurrentKarte.aam, CurrentKarte.w))
			{
				dialog.ShowDialog(this);
			}
			BtnReload_Clicked(sender, e);
		}

		private void BtnKarte_Clicked(object sender, EventArgs e)
		{
			// The karte of the day the chosen hospitalization began.
			System.Data.DataRow row = SelectedListRow(GrdByoto);
			if (row != null)
			{
				// The start-day column is read from the selected row, converted to a string and
				// handed to the one-argument ShowConsultDay.
				ShowConsultDay(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string)global::g.kk.agqe()]));
			}
		}

		private void BtnReload_Clicked(object sender, EventArgs e)
		{
			// The pet's hospitalizations in the ward list.
			System.Data.DataTable hosp = new System.Data.DataTable();
			// The whole query runs into a fresh table before the grid is touched, so a failure
			// shows its message and returns with the grid still holding its previous rows.
			try
			{
				using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					connection.Open();
					System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
					// Only the id is a parameter; the table name is concatenated from the
					// configured constant.
					command.CommandText = "SELECT * FROM " + global::w.ac.TBL_HOSP + " WHERE gairai_id = @pet_id";
					command.Parameters.AddWithValue("@pet_id", CurrentKarte.w);
					// DataTable.Load takes its columns from the reader, so the grid gets whatever
					// columns the table has; ButtonDeleteByoto_Click treats column 0 of these rows
					// as the id.
					hosp.Load(command.ExecuteReader());
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
				return;
			}
			FillListGrid(GrdByoto, hosp);
			// After the refill the selection may have moved or gone, so the delete and karte
			// buttons are enabled again from the new state.
			c1FlexGridByoto_SelChange(GrdByoto, e);
		}

		private void Btn_Clicked(object sender, EventArgs e)
		{
			tab.SelectedTab = tabByoto;
		}

		private void Button1_Click(object sender, EventArgs e)
		{
		}

		private void ButtonDeleteByoto_Click(object sender, EventArgs e)
		{
			// Deletes the chosen hospitalization (its first column is its id).
			System.Data.DataRow row = SelectedListRow(GrdByoto);
			// The || short-circuits: with no row selected, CheckLicense is never called and no
			// license prompt appears.
			if (row == null || !global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// Button2 (No) is the default, so pressing Enter on the prompt keeps the
			// hospitalization.
			if (MessageBox.Show("選択した入院を削除しますか？", "入院の削除", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
			{
				return;
			}
			try
			{
				using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					connection.Open();
					System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
					// The key column's name is read from the loaded table, so the WHERE follows
					// whatever column 0 of the hospitalization table is called, and its value is
					// bound as @hosp_id.
					command.CommandText = "DELETE FROM " + global::w.ac.TBL_HOSP + " WHERE " + row.Table.Columns[0].ColumnName + " = @hosp_id";
					command.Parameters.AddWithValue("@hosp_id", row[0]);
					command.ExecuteNonQuery();
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show("入院を削除できませんでした。" + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				// On failure the list is not reloaded, so the row stays on screen.
				return;
			}
			// Reloading reads the table again, so the deleted row drops out and the button states
			// are recomputed.
			BtnReload_Clicked(sender, e);
		}

		private void ButtonDetailRep_Click(object sender, EventArgs e)
		{
			// The treatment and prescription of the consult of the chosen row, in their dialog.
			System.Data.DataRow row = SelectedListRow(GrdRep);
			if (row == null || !global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// The date and consult id are read from the row before the dialog opens; the row
			// itself is passed as the dialog's last argument.
			string date = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string)global::g.kk.ahbi()]);
			int historyId = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(row[(string)global::g.kk.ahax()]);
			DialogEkarteTreatAndPs dialog = new DialogEkarteTreatAndPs(historyId, date, CurrentCustomer, CurrentKarte, 0, row);
			if (dialog.ShowDialog(this) == DialogResult.OK)
			{
				// On OK the karte moves to the edited consult's date, which may not be the day
				// that was shown before.
				ShowConsultDay(CurrentKarte.w, date);
			}
		}

		private void ButtonDetailSoap_Click(object sender, EventArgs e)
		{
			// The SOAP of the chosen row, in its dialog.
			System.Data.DataRow row = SelectedListRow(GrdSoap);
			if (row == null || !global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			DialogEkarteSOAPAddEdit dialog = new DialogEkarteSOAPAddEdit(row);
			if (dialog.ShowDialog(this) == DialogResult.OK)
			{
				// The date is read from the row after the dialog has closed, and is shown together
				// with CurrentKarte.w in the two-argument ShowConsultDay.
				ShowConsultDay(CurrentKarte.w, Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string)global::g.kk.ahbi()]));
			}
		}

		private void ButtonEnlargement_Click(object sender, EventArgs e)
		{
			// The list tabs fill the screen, or go back to their place.
			tab.Dock = tab.Dock == DockStyle.Fill ? DockStyle.None : DockStyle.Fill;
			// Bringing the tab to the front keeps it above the sibling controls in its parent's
			// z-order while it fills the parent.
			tab.BringToFront();
		}

		private void ButtonKagenitaisaku_Click(object sender, EventArgs e)
		{
		}

		private void ButtonKarteSoap_Click(object sender, EventArgs e)
		{
			// The karte of the day of the chosen SOAP.
			System.Data.DataRow row = SelectedListRow(GrdSoap);
			if (row != null)
			{
				// Only the day is passed; the one-argument ShowConsultDay picks the karte itself.
				ShowConsultDay(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string)global::g.kk.ahbi()]));
			}
		}

		private void ButtonKilo_Click(object sender, EventArgs e)
		{
			// The weight is entered with the vital signs of the consult shown.
			VitalEdit_Click(sender, e);
		}

		private void ButtonKirokuKakunin_Click(object sender, EventArgs e)
		{
			// The medical record of the day shown, in its dialog.
			ekarteMedRecAddButton_Click(sender, e);
		}

		private void ButtonWeightHistory_Click(object sender, EventArgs e)
		{
		}

		private void DeleteRepButton_Click(object sender, EventArgs e)
		{
			// Deletes the treatment and prescription of the consult of the chosen row.
			System.Data.DataRow row = SelectedListRow(GrdRep);
			if (row == null || !global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			if (MessageBox.Show("選択した処置・処方を削除しますか？", "処置・処方の削除", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
			{
				return;
			}
			// The date is read before the delete, because after it the day is shown again to
			// reflect the removed treatment.
			string date = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(row[(string)global::g.kk.ahbi()]);
			try
			{
				using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					connection.Open();
					System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
					// Every treatment row with this consult's id is deleted, not just one line,
					// and the id comes from the same column name that the WHERE uses.
					command.CommandText = "DELETE FROM " + global::w.ac.TBL_TREAT + " WHERE " + (string)global::g.kk.ahax() + " = @history_id";
					command.Parameters.AddWithValue("@history_id", row[(string)global::g.kk.ahax()]);
					command.ExecuteNonQuery();
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show("処置・処方を削除できませんでした。" + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}
			// The failure branch returns before this line, so the day is redisplayed only after a
			// successful delete.
			ShowConsultDay(CurrentKarte.w, date);
		}

		private void DeleteSoapButton_Click(object sender, EventArgs e)
		{
			// The SOAP of the chosen row goes (DeleteSoap asks first and reads the day again).
			System.Data.DataRow row = SelectedListRow(GrdSoap);
			if (row != null)
			{
				// Column 0 of the SOAP row is taken as its id.
				DeleteSoap(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(row[0]));
			}
		}

		private void DropDownClosed(object sender, FormClosedEventArgs e)
		{
			// CallCommand offers the same list as the output button's HistoryDropDownButton2_MouseClick.
			OutputItems_FormClosed(sender, e);
		}

		private void FormClosed_selectedDayNomi(object sender, FormClosingEventArgs e)
		{
			NomiAddEdit_FormClosing(sender, e);
		}

		private void GrdByoto_KeyUp(object sender, KeyEventArgs e)
		{
			// Keys on the list go through ListGridKeyUp with the same detail and delete handlers
			// as the buttons, so keyboard and buttons share the license check and confirmation.
			ListGridKeyUp(e, BtnDetail_Clicked, ButtonDeleteByoto_Click);
		}

		private void GrdKI_KeyUp(object sender, KeyEventArgs e)
		{
		}

		private void GrdRep_CellChanged(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			// A changed cell of the list is shown again with its row's state.
			GrdRep.Invalidate();
		}

		private void GrdRep_DynamicCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
			// The grid is cast from the sender, so this drawing can serve any C1FlexGrid it is
			// wired to; GrdSoap and historyGrid use the same DrawListCell.
			DrawListCell((C1.Win.C1FlexGrid.C1FlexGrid)sender, e);
		}

		private void GrdRep_KeyUp(object sender, KeyEventArgs e)
		{
			ListGridKeyUp(e, ButtonDetailRep_Click, DeleteRepButton_Click);
		}

		private void GrdSoap_DynamicCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
			DrawListCell((C1.Win.C1FlexGrid.C1FlexGrid)sender, e);
		}

		private void GrdSoap_KeyUp(object sender, KeyEventArgs e)
		{
			ListGridKeyUp(e, ButtonDetailSoap_Click, DeleteSoapButton_Click);
		}

		private void GridByoto_Clicked(object sender, EventArgs e)
		{
			// A click is handled like a selection change, so the buttons follow the row under the
			// mouse even when the selection event has not fired.
			c1FlexGridByoto_SelChange(sender, e);
		}

		private void GridRep_Clicked(object sender, EventArgs e)
		{
			c1FlexGridRep_SelChange(sender, e);
		}

		private void GridSoap_Clicked(object sender, EventArgs e)
		{
			c1FlexGridSoap_SelChange(sender, e);
		}

		private void Grid_MouseClick(object sender, MouseEventArgs e)
		{
		}

		private void PictureDibTitleItemLastTimerTick(object sender, EventArgs e)
		{
			// While the button is held the daily karte moves up one step a tick.
			TitleItemLastTimer = ScrollDailyKarte(TitleItemLastTimer, -20);
		}

		private void PictureDibTitleItemNextTimerTick(object sender, EventArgs e)
		{
			TitleItemNextTimer = ScrollDailyKarte(TitleItemNextTimer, 20);
		}

		private void buttonProjectDate_Paint(object sender, PaintEventArgs e)
		{
		}

		private void addConsultButton_Click(object sender, EventArgs e)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// The date label's text is passed unchanged as the day of the new consult.
			AddConsultDay(karteDateLabel.Text);
		}

		private void benExamButton_Click(object sender, EventArgs e)
		{
			// The stool exam panel's print button goes through printBenCertificate_Click;
			// bkGrid_SelChange set its Tag.
			printBenCertificate_Click(sender, e);
		}

		private void bkDelButton_Click(object sender, EventArgs e)
		{
			// The id is the Tag that bkGrid_SelChange set; a null Tag converts to 0 through the
			// Visual Basic conversion.
			RemoveHistoryItem((string)global::g.kk.anqd(), Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void bkEditButton_Click(object sender, EventArgs e)
		{
			benExamItem_Click(sender, e);
		}

		private void bkGrid_SelChange(object sender, EventArgs e)
		{
			// The selected stool exam goes to the panel's print, delete and edit buttons (grid row N is row N - 1 of BenExamTable).
			int index = bkGrid.Row - bkGrid.Rows.Fixed;
			// A header row, a null table or an index past the table's end gives null, so the three
			// buttons then carry no id.
			object id = index >= 0 && BenExamTable != null && index < BenExamTable.Rows.Count ? BenExamTable.Rows[index][(string)global::g.kk.anqy()] : null;
			benExamButton.Tag = id;
			bkDelButton.Tag = id;
			bkEditButton.Tag = id;
		}

		private void bkNewDropDownButton_MouseClick(object sender, MouseEventArgs e)
		{
			FormSelectConsultDay selectDay = new FormSelectConsultDay();
			selectDay.Tag = "ben_exam";
			// The picker opens modeless just under the button: one pixel left of its edge and two
			// pixels above its bottom, so it overlaps the button slightly.
			selectDay.Location = bkNewDropDownButton.PointToScreen(new System.Drawing.Point(-1, bkNewDropDownButton.Height - 2));
			// The Tag names the exam kind for FormClosed_Chushi_AdviceSave, the FormClosed handler
			// shared by the four new-exam pickers.
			selectDay.FormClosed += FormClosed_Chushi_AdviceSave;
			selectDay.Show();
		}

		private void btnAairy_Click(object sender, EventArgs e)
		{
			// The pet's allergies are kept in the karte's basic information (DialogEkarteBasicInfo).
			BLastDayCheck_Click(sender, e);
		}

		private void btnReloadRep_Click(object sender, EventArgs e)
		{
			// Refills from the TreatTable already held in memory; no query runs here.
			FillListGrid(GrdRep, TreatTable);
			c1FlexGridRep_SelChange(GrdRep, e);
		}

		private void btnReloadSoap_Click(object sender, EventArgs e)
		{
			// Refills from the SoapTable already held in memory, then updates the buttons for the
			// new selection.
			FillListGrid(GrdSoap, SoapTable);
			c1FlexGridSoap_SelChange(GrdSoap, e);
		}

		private void c1FlexGridByoto_SelChange(object sender, EventArgs e)
		{
			// The buttons are enabled only while SelectedListRow finds a selected data row.
			bool chosen = SelectedListRow(GrdByoto) != null;
			btnDeleteByoto.Enabled = chosen;
			btnKarteByoto.Enabled = chosen;
		}

		private void c1FlexGridKI_SelChange(object sender, EventArgs e)
		{
		}

		private void c1FlexGridRep_SelChange(object sender, EventArgs e)
		{
			bool chosen = SelectedListRow(GrdRep) != null;
			btnDetailRep.Enabled = chosen;
			btnDeleteRep.Enabled = chosen;
		}

		private void c1FlexGridSoap_SelChange(object sender, EventArgs e)
		{
			bool chosen = SelectedListRow(GrdSoap) != null;
			btnDetailSoap.Enabled = chosen;
			btnDeleteSoap.Enabled = chosen;
			btnKarteSoap.Enabled = chosen;
		}

		private void c1FlexGrid_Clicked(object sender, EventArgs e)
		{
		}

		private void HistoryButton6_Click(object sender, EventArgs e)
		{
		}

		private void d6(object sender, EventArgs e)
		{
		}

		private void HistoryButton7_Click(object sender, EventArgs e)
		{
		}

		private void dailyWebBrowser_DocumentCompleted(object sender, WebBrowserDocumentCompletedEventArgs e)
		{
			WebBrowser1_DocumentCompleted(sender, e);
		}

		private void dailyWebBrowser_PreviewKeyDown(object sender, PreviewKeyDownEventArgs e)
		{
			WebBrowser1_PreviewKeyDown(sender, e);
		}

		private void HistoryButton2_Click(object sender, EventArgs e)
		{
		}

		private void dispHistoryRadio_Click(object sender, EventArgs e)
		{
			// The karte of the day is shown again, now with the consults before it.
			ShowConsultDay(GetShownConsultDate());
		}

		private void dispOneRadio_Click(object sender, EventArgs e)
		{
			// The karte of the day is shown again, now alone.
			ShowConsultDay(GetShownConsultDate());
		}

		private void HistoryButton9_Click(object sender, EventArgs e)
		{
			// The comment (consultation record) of the day shown, beside the comment panel: edited
			// when the day has one, else added.
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string date = GetShownConsultDate();
			// Single quotes in the date are doubled so the DataTable filter expression stays
			// valid; a null CommentTable counts as a day without a comment.
			System.Data.DataRow[] comments = CommentTable == null ? new System.Data.DataRow[0] : CommentTable.Select((string)global::g.kk.ahbi() + " = '" + date.Replace("'", "''") + "'");
			if (comments.Length > 0)
			{
				// Column 0 of the first matching comment is taken as its id; when several rows
				// match, only the first is edited.
				if (EditConsultComment(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(comments[0][0])))
				{
					ShowConsultDay(CurrentKarte.w, date);
				}
				// The handler returns whether or not the edit saved, so a day that already has a
				// comment never opens the add dialog.
				return;
			}
			DialogConsultCommentAddEdit dialog = new DialogConsultCommentAddEdit(date, CurrentKarte.w);
			dialog.ShowDialog(this);
			// The && keeps AddConsultComment from running unless the dialog reports that it
			// registered the comment.
			if (dialog.is_registered && AddConsultComment(dialog.co_ds))
			{
				ShowConsultDay(CurrentKarte.w, date);
			}
		}

		private void ekarteAddConsultButton_Click(object sender, EventArgs e)
		{
			// The day shown has no consult yet: it gets one.
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			AddConsultDay(GetShownConsultDate());
		}

		private void ekarteAddConsultTodayButton_Click(object sender, EventArgs e)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// Today is formatted with the shared date format, the same string
			// ekarteConsultDateTodayButton_Click searches the date grid for.
			AddConsultDay(Microsoft.VisualBasic.DateAndTime.Today.ToString((string)global::g.kk.ydn()));
		}

		private void ekarteConsultDateGrid_SelChange(object sender, EventArgs e)
		{
			// Rows below Rows.Fixed are headers, so selecting one shows nothing.
			if (ekarteConsultDateGrid.Row >= ekarteConsultDateGrid.Rows.Fixed)
			{
				ShowConsultDay(ConsultDateOfRow(ekarteConsultDateGrid.Row));
			}
		}

		private void ekarteConsultDateNextButton_Click(object sender, EventArgs e)
		{
			// The consult dates run oldest first: the next one is the row below.
			if (ekarteConsultDateGrid.Row >= ekarteConsultDateGrid.Rows.Fixed && ekarteConsultDateGrid.Row < ekarteConsultDateGrid.Rows.Count - 1)
			{
				ekarteConsultDateGrid.Row = ekarteConsultDateGrid.Row + 1;
			}
		}

		private void ekarteConsultDatePrevButton_Click(object sender, EventArgs e)
		{
			// The row must be past the first data row, so at the oldest date the button does
			// nothing.
			if (ekarteConsultDateGrid.Row > ekarteConsultDateGrid.Rows.Fixed)
			{
				ekarteConsultDateGrid.Row = ekarteConsultDateGrid.Row - 1;
			}
		}

		private void ekarteConsultDateTodayButton_Click(object sender, EventArgs e)
		{
			// Today's consult when the pet has one, else today as a day without a consult.
			string today = Microsoft.VisualBasic.DateAndTime.Today.ToString((string)global::g.kk.ydn());
			// FindRow searches from the first data cell, case-insensitive, full match only and
			// without wrapping; it returns -1 when no row has today's date.
			int row = ekarteConsultDateGrid.FindRow(today, ekarteConsultDateGrid.Rows.Fixed, ekarteConsultDateGrid.Cols.Fixed, false, true, false);
			if (row >= ekarteConsultDateGrid.Rows.Fixed)
			{
				ekarteConsultDateGrid.Row = row;
			}
			else
			{
				// No row is selected in this case, so the grid selection stays where it was while
				// the karte shows today.
				ShowConsultDay(today);
			}
		}

		private void ekarteConsultHistoryAddSelectDateButton_Click(object sender, EventArgs e)
		{
			// A consult on a day chosen from the calendar.
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			FormSelectConsultDay selector = new FormSelectConsultDay();
			selector.ShowDialog(this);
			// The results are read before Dispose; the form is disposed even when the pick was
			// cancelled.
			bool chosen = selector.is_ok;
			string day = selector.selected_day;
			selector.Dispose();
			if (chosen)
			{
				AddConsultDay(day);
			}
		}

		private void ekarteImgAddButton_Click(object sender, EventArgs e)
		{
			AddAttachments(ConsultTypeEnum.Img);
		}

		private void ekarteImgDataRadio_CheckedChanged(object sender, EventArgs e)
		{
			// The radio just cleared raises this too: only the checked one filters.
			RadioButton radio = (RadioButton)sender;
			// CheckedChanged fires both for the radio being cleared and for the one being set;
			// returning on the cleared one makes the filter run once.
			if (!radio.Checked)
			{
				return;
			}
			if (radio == ekarteImgDataAllRadio)
			{
				ShowAllAttachments();
			}
			else if (radio == ekarteImgDataImgRadio)
			{
				ShowAttachmentsOfKind(Texts.InfoImg);
			}
			else if (radio == ekarteImgDataPdfRadio)
			{
				ShowAttachmentsOfKind(Texts.InfoPdf);
			}
			else if (radio == ekarteImgDataSchemaRadio)
			{
				ShowAttachmentsOfKind(Texts.InfoMemo);
			}
			else if (radio == ekarteImgDataMovieRadio)
			{
				ShowAttachmentsOfKind(Texts.InfoMov);
			}
			// The image list (画像一覧) of the pet is read again.
			if (CurrentKarte != null)
			{
				DispImageGrid(CurrentKarte.w);
			}
		}

		private void ekarteKensaAddDropDownButton_Click(object sender, EventArgs e)
		{
			ekarteKensaComboBox.DroppedDown = true;
		}

		private void ekarteKensaComboBox_SelectionChangeCommitted(object sender, EventArgs e)
		{
			// The chosen exam is added to the consult day the e-karte shows.
			string day = GetShownConsultDate();
			// Each index calls its own Add method for the shown day; any other index, such as -1,
			// adds nothing.
			switch (ekarteKensaComboBox.SelectedIndex)
			{
				case 0:
					AddBloodExam(day);
					break;
				case 1:
					AddFilaExam(day);
					break;
				case 2:
					AddNekoExam(day);
					break;
				case 3:
					AddNyoExam(day);
					break;
				case 4:
					AddBenExam(day);
					break;
			}
		}

		private void ekarteMedRecAddButton_Click(object sender, EventArgs e)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string date = GetShownConsultDate();
			// The medical record dialog gets CurrentKarte.w and the date; the day is reread only
			// when the dialog returns OK.
			DialogEkarteMedicalRecord dialog = new DialogEkarteMedicalRecord(CurrentKarte.w, date);
			if (dialog.ShowDialog(this) == DialogResult.OK)
			{
				ShowConsultDay(CurrentKarte.w, date);
			}
		}

		private void ekarteMemoAddButton_Click(object sender, EventArgs e)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string date = GetShownConsultDate();
			// FindHistoryId looks up the consult id for the karte and the day, and the memo dialog
			// receives it along with the date.
			DialogEkarteMedicalMemo dialog = new DialogEkarteMedicalMemo(CurrentKarte.w, FindHistoryId(CurrentKarte.w, date), date);
			if (dialog.ShowDialog(this) == DialogResult.OK)
			{
				ShowConsultDay(CurrentKarte.w, date);
			}
		}

		private void ekarteMovieAddButton_Click(object sender, EventArgs e)
		{
			AddAttachments(ConsultTypeEnum.Movie);
		}

		private void ekarteSchemaAddButton_Click(object sender, EventArgs e)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string date = GetShownConsultDate();
			// AddSchema returns whether something was added, and only then is the day redisplayed.
			if (AddSchema(FindHistoryId(CurrentKarte.w, date), CurrentKarte.w, date))
			{
				ShowConsultDay(CurrentKarte.w, date);
			}
		}

		private void ekarteSoapAddButton_Click(object sender, EventArgs e)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string date = GetShownConsultDate();
			// The SOAP dialog gets the consult id of the shown day, while the date kept in the
			// local is used only for the redisplay.
			DialogEkarteSOAPAddEdit dialog = new DialogEkarteSOAPAddEdit(CurrentKarte.w, FindHistoryId(CurrentKarte.w, date));
			if (dialog.ShowDialog(this) == DialogResult.OK)
			{
				ShowConsultDay(CurrentKarte.w, date);
			}
		}

		private void ekarteSpecAddButton_Click(object sender, EventArgs e)
		{
			// The items of the consult shown go onto the pet's spec (SaveSpec asks about another
			// PC's lock itself).
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// SaveSpec gets 0 as its first argument and the shown day's consult id; the spec list
			// refreshes only when it returns true.
			if (SaveSpec(0, FindHistoryId(CurrentKarte.w, GetShownConsultDate())))
			{
				ShowSpecList();
			}
		}

		private void ekarteSpecAllRadio_CheckedChanged(object sender, EventArgs e)
		{
			// Both spec radios raise CheckedChanged when cleared as well as when set, so only the
			// newly checked one refreshes the list.
			if (((RadioButton)sender).Checked)
			{
				ShowSpecList();
			}
		}

		private void ekarteSpecDetailGrid_MouseDoubleClick(object sender, MouseEventArgs e)
		{
			// The chosen spec opens in the karte's account dialog.
			int specId = SelectedSpecId();
			// -1 is SelectedSpecId's value when nothing is chosen, and in that case the license
			// check is skipped by the short-circuit.
			if (specId == -1 || !global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// The dialog gets the spec id, an empty string and the current customer and karte; the
			// list is refreshed only on OK.
			DialogEkarteAccont dialog = new DialogEkarteAccont(specId, "", CurrentCustomer, CurrentKarte);
			if (dialog.ShowDialog(this) == DialogResult.OK)
			{
				ShowSpecList();
			}
		}

		private void ekarteSpecDetailGrid_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
			C1List_OwnerDrawCell(sender, e);
		}

		private void ekarteSpecSelectComboBox_SelectedIndexChanged(object sender, EventArgs e)
		{
			int specId = SelectedSpecId();
			if (specId != -1)
			{
				// The change reloads the spec's details only when a real spec is selected.
				selectchange_db(specId);
			}
		}

		private void ekarteSpecSelectDateRadio_CheckedChanged(object sender, EventArgs e)
		{
			if (((RadioButton)sender).Checked)
			{
				ShowSpecList();
			}
		}

		private void ekarteTreatAddButton_Click(object sender, EventArgs e)
		{
			// The dialog finds or makes the consult of the day itself (consult id -1).
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string date = GetShownConsultDate();
			// No row is passed here, unlike ButtonDetailRep_Click, and the last argument is 0.
			DialogEkarteTreatAndPs dialog = new DialogEkarteTreatAndPs(-1, date, CurrentCustomer, CurrentKarte, 0);
			if (dialog.ShowDialog(this) == DialogResult.OK)
			{
				ShowConsultDay(CurrentKarte.w, date);
			}
		}

		private void ekarteViewerButton_Click(object sender, EventArgs e)
		{
			OpenLinkedViewer(sender, e);
		}

		private void ekarteYobouAddDropDownButton_Click(object sender, EventArgs e)
		{
			ekarteYobouComboBox.DroppedDown = true;
		}

		private void ekarteYobouComboBox_SelectionChangeCommitted(object sender, EventArgs e)
		{
			// The chosen prevention is added to the consult day the e-karte shows.
			string day = GetShownConsultDate();
			// Only the vaccine (index 0) needs EnsureConsultHistory to succeed first; the other
			// preventions get the day directly.
			switch (ekarteYobouComboBox.SelectedIndex)
			{
				case 0:
					if (EnsureConsultHistory(day))
					{
						OpenVaccineAdd(day);
					}
					break;
				case 1:
					AddFilaria(day);
					break;
				case 2:
					AddNomi(day);
					break;
				case 3:
					AddKyoken(day);
					break;
			}
		}

		private void ektePdfAddButton_Click(object sender, EventArgs e)
		{
			AddAttachments(ConsultTypeEnum.Pdf);
		}

		private void ektePrescriptionAddButton_Click(object sender, EventArgs e)
		{
			// Treatment and prescription are entered in one dialog.
			ekarteTreatAddButton_Click(sender, e);
		}

		private void fiDropDownButton_MouseClick(object sender, MouseEventArgs e)
		{
			// The dropdown is placed like the day pickers and takes an empty string as its second
			// argument; its choice comes back in DropDownFilaria_FormClosed.
			DropDownSelectDataNonePvnt dropDown = new DropDownSelectDataNonePvnt(fiDropDownButton.PointToScreen(new System.Drawing.Point(-1, fiDropDownButton.Height - 2)), "");
			dropDown.FormClosed += DropDownFilaria_FormClosed;
			dropDown.Show();
		}

		private void fkDateLabel_TextChanged(object sender, EventArgs e)
		{
		}

		private void fkDelButton_Click(object sender, EventArgs e)
		{
			// The id is the Tag that fkGrid_SelChange set, and the key string tells
			// RemoveHistoryItem which kind of record is removed.
			RemoveHistoryItem((string)global::g.kk.anqn(), Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void fkGrid_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
			ExamGrid_OwnerDrawCell(sender, e);
		}

		private void fkGrid_SelChange(object sender, EventArgs e)
		{
			// The selected filaria exam goes to the panel's print, delete and edit buttons (grid row N is row N - 1 of FilaExamTable).
			int index = fkGrid.Row - fkGrid.Rows.Fixed;
			// Same mapping as bkGrid_SelChange: grid row minus the fixed rows indexes
			// FilaExamTable, and out of range gives null.
			object id = index >= 0 && FilaExamTable != null && index < FilaExamTable.Rows.Count ? FilaExamTable.Rows[index][(string)global::g.kk.anqv()] : null;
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
			// Reads the Tag set by fkGrid_SelChange; a null Tag converts to 0.
			OpenFilaExamCertificateSetting(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void BPet_Click(object sender, EventArgs e)
		{
		}

		private void HistoryButton11_Click(object sender, EventArgs e)
		{
		}

		private void historyGrid_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
			DrawListCell((C1.Win.C1FlexGrid.C1FlexGrid)sender, e);
		}

		private void historyGrid_Paint(object sender, PaintEventArgs e)
		{
			// Without consults the list says so.
			if (historyGrid.Rows.Count <= historyGrid.Rows.Fixed)
			{
				// The text is drawn centered in the client area in GrayText, taken from
				// ekarteMsgNonHistoryLabel so the message is kept in one place.
				TextRenderer.DrawText(e.Graphics, ekarteMsgNonHistoryLabel.Text, historyGrid.Font, historyGrid.ClientRectangle, System.Drawing.SystemColors.GrayText, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
			}
		}

		private void imageDataRadio_Click(object sender, EventArgs e)
		{
			// The radios are tested in order and the first checked one wins; with none checked
			// nothing is shown, and unlike the e-karte radios no image grid reload follows.
			if (imageDataAllRadio.Checked)
			{
				ShowAllAttachments();
			}
			else if (imageDataImgRadio.Checked)
			{
				ShowAttachmentsOfKind(Texts.InfoImg);
			}
			else if (imageDataPdfRadio.Checked)
			{
				ShowAttachmentsOfKind(Texts.InfoPdf);
			}
			else if (imageDataMovieRadio.Checked)
			{
				ShowAttachmentsOfKind(Texts.InfoMov);
			}
		}

		private void kenTab_SelectedTabChanged(object sender, EventArgs e)
		{
		}

		private void kensaFormatComboBox_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		private void kngraphCloseButton_Click(object sender, EventArgs e)
		{
			// Closing the graph only hides its panel through ShowGraphPanel(false).
			ShowGraphPanel(false);
		}

		private void kyDelButton_Click(object sender, EventArgs e)
		{
			RemoveHistoryItem((string)global::g.kk.anpq(), Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void kyDropDownButton_MouseClick(object sender, MouseEventArgs e)
		{
			frm_selectday_ky = new FormSelectConsultDay();
			frm_selectday_ky.Location = kyDropDownButton.PointToScreen(new System.Drawing.Point(-1, kyDropDownButton.Height - 2));
			// The lambda reads the choice before disposing the picker and adds the kyoken record
			// only when is_ok is set.
			frm_selectday_ky.FormClosed += (closedSender, closedArgs) =>
			{
				FormSelectConsultDay selectDay = (FormSelectConsultDay)closedSender;
				bool isOk = selectDay.is_ok;
				string selectedDay = selectDay.selected_day;
				selectDay.Dispose();
				if (isOk)
				{
					AddKyoken(selectedDay);
				}
			};
			// Show is modeless, so this handler returns at once and AddKyoken runs later from the
			// FormClosed lambda.
			frm_selectday_ky.Show();
		}

		private void kyPrintButton_Click(object sender, EventArgs e)
		{
			// The Tag is converted to an int, and a null Tag gives 0.
			vaccineCertificateSettingToolStripMenuItem2(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void lblTerm_Click(object sender, EventArgs e)
		{
			// The end of the listed term is picked on the calendar.
			TextBox date = new TextBox();
			date.Text = lblEdTerm.Text;
			new FormCalendar(lblEdTerm.PointToScreen(new System.Drawing.Point(0, lblEdTerm.Height)), ref date).ShowDialog(this);
			lblEdTerm.Text = date.Text;
		}

		private void buttonProjectDate_Click(object sender, EventArgs e)
		{
		}

		private void BLastDayCheckClear_Click(object sender, EventArgs e)
		{
			// Clears the last-day check's days and treatment kind.
			FromLastDays.Text = "";
			ToLastDays.Text = "";
			LastTreatmentType.Text = "";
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
			// The id comes from the Tag that nkGrid_SelChange set.
			RemoveHistoryItem((string)global::g.kk.anqj(), Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void nkGrid_SelChange(object sender, EventArgs e)
		{
			// The selected cat exam goes to the panel's print, delete and edit buttons (grid row N is row N - 1 of NekoExamTable).
			int index = nkGrid.Row - nkGrid.Rows.Fixed;
			// Same mapping as the other exam grids, against NekoExamTable.
			object id = index >= 0 && NekoExamTable != null && index < NekoExamTable.Rows.Count ? NekoExamTable.Rows[index][(string)global::g.kk.anqw()] : null;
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
			OpenNekoExamCertificateSetting(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void nomiDelButton_Click(object sender, EventArgs e)
		{
			RemoveHistoryItem((string)global::g.kk.anpt(), Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void nomiDropDownButton_MouseClick(object sender, MouseEventArgs e)
		{
			// No FormClosed handler is attached here, unlike kyDropDownButton_MouseClick; the
			// picker is kept in frm_selectday_nomi.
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
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// The urine exam edit opens only with a license, with the Tag that nyGrid_SelChange
			// set converted to an int.
			OpenNyoExamEdit(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(((Control)sender).Tag));
		}

		private void nyGrid_SelChange(object sender, EventArgs e)
		{
			// The selected urine exam goes to the panel's delete and edit buttons (grid row N is row N - 1 of NyoExamTable).
			int index = nyGrid.Row - nyGrid.Rows.Fixed;
			// There is no print button on this panel, so only the delete and edit buttons get the
			// id.
			object id = index >= 0 && NyoExamTable != null && index < NyoExamTable.Rows.Count ? NyoExamTable.Rows[index][(string)global::g.kk.anqx()] : null;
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

		private void BSearchcb_Click(object sender, EventArgs e)
		{
		}

		private void HistoryGrid2_SelChange(object sender, EventArgs e)
		{
		}

		private void tab_MeasureTab(object sender, C1.Win.C1Command.MeasureTabEventArgs e)
		{
			// Tab measuring is passed to SetTabWidth with its args, which is where the width is
			// set.
			SetTabWidth(sender, e);
		}

		private void tab_SelectedIndexChanged(object sender, EventArgs e)
		{
			// The list of the tab brought up is shown again.
			if (tab.SelectedTab == tabSoap)
			{
				// Each list tab reloads its own grid when brought up; any other tab reloads
				// nothing.
				btnReloadSoap_Click(sender, e);
			}
			else if (tab.SelectedTab == tabRep)
			{
				btnReloadRep_Click(sender, e);
			}
			else if (tab.SelectedTab == tabByoto)
			{
				BtnReload_Clicked(sender, e);
			}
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

		private void HistoryButton1_Click(object sender, EventArgs e)
		{
		}

		private void y0(object sender, EventArgs e)
		{
		}

		private void BCableFilter_Click(object sender, EventArgs e)
		{
		}

		private void y3(object sender, EventArgs e)
		{
		}

		private void BFilter_Click(object sender, EventArgs e)
		{
			// The kinds of entry the karte shows are chosen below the filter button; the karte of the
			// day is shown again with them.
			if (HistoryFilterShown == null)
			{
				// On first use all seven kinds are shown.
				HistoryFilterShown = new bool[] { true, true, true, true, true, true, true };
			}
			Control button = (Control)sender;
			// The second argument is true only when every kind is shown, and the same array is
			// passed to the dialog.
			DialogEkarteHistoryFilter filter = new DialogEkarteHistoryFilter(button.PointToScreen(new System.Drawing.Point(0, button.Height)), Array.TrueForAll(HistoryFilterShown, shown => shown), HistoryFilterShown);
			if (filter.ShowDialog(this) != DialogResult.OK)
			{
				return;
			}
			// is_disp_all marks every kind as shown again; otherwise the array keeps whatever
			// values it holds after the dialog.
			if (filter.is_disp_all)
			{
				for (int i = 0; i < HistoryFilterShown.Length; i++)
				{
					HistoryFilterShown[i] = true;
				}
			}
			// A cancelled dialog returns above, so only OK redisplays the day.
			ShowConsultDay(GetShownConsultDate());
		}

		private void HistoryGrid_SelChange(object sender, EventArgs e)
		{
		}

		private void CableFilOut_Click(object sender, EventArgs e)
		{
		}

		private void SortKeyCB_TextChanged(object sender, EventArgs e)
		{
		}

		private void FilOptTri_CheckedChanged(object sender, EventArgs e)
		{
		}

		private void SickNameHiSearch_Click(object sender, EventArgs e)
		{
			// The disease name is chosen from the diagnosis list into its box.
			TextBox sickName = SickNameHi;
			// The local holds the same TextBox object as SickNameHi, so text the dialog writes
			// into that box appears in SickNameHi.
			new DialogDiagnosisList(ref sickName).ShowDialog(this);
		}

		private void FilOptVie_CheckedChanged(object sender, EventArgs e)
		{
		}

		private void BCopy_Click(object sender, EventArgs e)
		{
		}

		private void HistoryButton3_Click(object sender, EventArgs e)
		{
		}

		private void ya(object sender, EventArgs e)
		{
		}

		private void HistoryComboBox1_Enter(object sender, EventArgs e)
		{
		}

		private void HistoryGrid1_SelChange(object sender, EventArgs e)
		{
		}

		private void SortKeyCB_SelectionChangeCommitted(object sender, EventArgs e)
		{
		}

		private void HeadingLink_Click(object sender, EventArgs e)
		{
			// A link of a record's heading on the karte's page (WebBrowser1_DocumentCompleted joins it): InsertLinkTags wrote the link
			// (CertificateLink, LabelLink, EditLink, DeleteLink), the record's kind (SoapKind ... KyokenKind) and the record's id before the
			// heading; the kind's dispatcher does the link's job for the record.
			HtmlElement element = sender as HtmlElement;
			// Clicks raised by anything other than an HtmlElement are ignored.
			if (element == null)
			{
				return;
			}
			// The attribute is split on the shared separator with no limit; for example, three
			// parts give the link as part 0, the kind as part 1 and the id as part 2.
			string[] tag = Microsoft.VisualBasic.Strings.Split(element.GetAttribute(ConstantData.HTML_Element_Sendmessage), (string)global::g.kk.aazi(), -1, Microsoft.VisualBasic.CompareMethod.Binary);
			int id;
			// A click with fewer than three parts or a non-numeric id is ignored.
			if (tag.Length < 3 || !int.TryParse(tag[2], out id))
			{
				return;
			}
			string link = tag[0];
			string kind = tag[1];
			// Kinds are compared as strings in this order, and an unknown kind does nothing.
			if (kind == SoapKind)
			{
				HandleSoapLink(link, id);
			}
			else if (kind == CommentKind)
			{
				HandleCommentLink(link, id);
			}
			else if (kind == BloodExamKind)
			{
				// The blood exam's edit takes the day shown, as KensaEdit_Click gives it.
				HandleBloodExamLink(link, id, GetShownConsultDate());
			}
			else if (kind == FilaExamKind)
			{
				HandleFilaExamLink(link, id);
			}
			else if (kind == NekoExamKind)
			{
				HandleNekoExamLink(link, id);
			}
			else if (kind == NyoExamKind)
			{
				HandleNyoExamLink(link, id);
			}
			else if (kind == BenExamKind)
			{
				HandleBenExamLink(link, id);
			}
			else if (kind == VacKind)
			{
				HandleVaccineLink(link, id);
			}
			else if (kind == FilaKind)
			{
				HandleFilariaLink(link, id);
			}
			else if (kind == NomiKind)
			{
				HandleNomiLink(link, id);
			}
			else if (kind == KyokenKind)
			{
				HandleKyokenLink(link, id);
			}
		}

		private void FilOptAll_CheckedChanged(object sender, EventArgs e)
		{
		}

		private void Panel15_Click(object sender, EventArgs e)
		{
		}

		private void BHos_Click(object sender, EventArgs e)
		{
		}

		private void SortKeyCB_DropDownClosed(object sender, EventArgs e)
		{
		}

		private void HistoryButton5_Click(object sender, EventArgs e)
		{
		}

		private void HistoryButton8_Click(object sender, EventArgs e)
		{
		}

		private void BSearch_Click(object sender, EventArgs e)
		{
		}

		private void SortKeyCB_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		private void HistoryDropDownButton1_MouseClick(object sender, MouseEventArgs e)
		{
		}

		private void FilariaList_FormClosed(object sender, FormClosedEventArgs e)
		{
			// The filaria list may have changed records: the day shown is read again.
			RefreshConsultDay();
		}

		private void OutputItems_FormClosed(object sender, FormClosedEventArgs e)
		{
			// The choice of the output button's list (HistoryDropDownButton2_MouseClick; DropDownItems hands back the key's last
			// character): the first puts the karte out at once, as the button itself does; the
			// second asks for the consult day first, whose calendar hands it on (ConsultDaySelector_FormClosed).
			DropDownItems items = (DropDownItems)sender;
			string choice = items.ret;
			System.Drawing.Point location = items.Location;
			// The choice and the location are copied before Dispose, because the dropdown is not
			// used after it.
			items.Dispose();
			// Each choice is compared with the last character of its key string, the form in which
			// DropDownItems returns it.
			if (choice == Microsoft.VisualBasic.Strings.Right((string)global::g.kk.zaf(), 1))
			{
				OutputFcrKarte();
			}
			else if (choice == Microsoft.VisualBasic.Strings.Right((string)global::g.kk.zag(), 1))
			{
				FormSelectConsultDay selectDay = new FormSelectConsultDay();
				// The calendar opens where the list stood, and its choice goes on to
				// ConsultDaySelector_FormClosed.
				selectDay.Location = location;
				selectDay.FormClosed += ConsultDaySelector_FormClosed;
				selectDay.Show();
			}
		}

		private void VaccineDialog_FormClosing(object sender, FormClosingEventArgs e)
		{
			// The vaccine dialog's closing, as the other records' dialogs' (FilariaAddEdit_FormClosing):
			// the vaccine is saved and its certificate offered.
			ShowVaccineCertificate((DialogVaccineAddEdit)sender);
		}

		private void SecondVaccineDialog_FormClosing(object sender, FormClosingEventArgs e)
		{
			// The vaccine dialog's closing, as the other records' dialogs' (FilariaAddEdit_FormClosing):
			// the vaccine is saved and its certificate offered.
			ShowVaccineCertificate((DialogVaccineAddEdit)sender);
		}

		private void VaccineList_FormClosed(object sender, FormClosedEventArgs e)
		{
			// The vaccine list may have changed records: the day shown is read again.
			RefreshConsultDay();
		}

		private void txt_FilterKeyword_KeyPress(object sender, KeyPressEventArgs e)
		{
			// Enter in the keyword box filters as the filter button does.
			if (e.KeyChar == (char)Keys.Enter)
			{
				// Handled stops further processing of the key by the box.
				e.Handled = true;
				// BFilter is passed as the sender because BFilter_Click places its dialog under
				// the sender control.
				BFilter_Click(BFilter, EventArgs.Empty);
			}
		}

		private void BDelete_Click(object sender, EventArgs e)
		{
			// Deletes the consult of the day shown, after its own confirmation.
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string date = GetShownConsultDate();
			// Only Yes goes on to the delete, and the using block has disposed the confirmation by
			// the time the delete runs.
			using (DialogConsultHistoryDelete confirm = new DialogConsultHistoryDelete(date))
			{
				if (confirm.ShowDialog(this) != DialogResult.Yes)
				{
					return;
				}
			}
			try
			{
				using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					connection.Open();
					System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
					// Deletes every consult-history row that matches both the bound karte value
					// and the day, and nothing else.
					command.CommandText = "DELETE FROM " + global::w.ac.TBL_CONSULT_HISTORY + " WHERE gairai_id = @pet_id AND consult_day = @consult_day";
					command.Parameters.AddWithValue("@pet_id", CurrentKarte.w);
					command.Parameters.AddWithValue("@consult_day", date);
					command.ExecuteNonQuery();
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
				return;
			}
			// The failure branch returns above, so only a successful delete leads to the day being
			// shown again.
			ShowConsultDay(date);
		}

		private void BRecheck_Click(object sender, EventArgs e)
		{
			// The karte of the day shown is read again.
			ShowConsultDay(GetShownConsultDate());
		}

		// WM_SETREDRAW stops and restarts the drawing of a control while it is refilled.
		[DllImport("user32.dll")]
		private static extern IntPtr SendMessage(HandleRef hWnd, int msg, IntPtr wParam, IntPtr lParam);

		// Image.GetThumbnailImageAbort callbacks: thumbnails are never cancelled.
		private bool NeverAbortThumbnail()
		{
			// Returning false lets each thumbnail finish; the method only supplies the bool the
			// callback signature requires.
			return false;
		}
	}
}
