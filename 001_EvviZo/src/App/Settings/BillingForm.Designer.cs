using System;
using System.Diagnostics;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using C1.Win.C1Input;
using System.Runtime.CompilerServices;

namespace App.Settings
{
	internal partial class BillingForm : Form
	{
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			DisposeHelper.Run(this, disposing);
		}
		internal virtual Panel ButtonPanel {
			get { return buttonPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { buttonPanel = value; }
		}

		internal virtual Button DialogCancelButton {
			get { return cancelButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = CancelButton_Click;
				if (cancelButton != null) {
					cancelButton.Click -= value2;
				}
				cancelButton = value;
				if (cancelButton != null) {
					cancelButton.Click += value2;
				}
			}
		}

		internal virtual Button OkButton {
			get { return okButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = OkButton_Click;
				if (okButton != null) {
					okButton.Click -= value2;
				}
				okButton = value;
				if (okButton != null) {
					okButton.Click += value2;
				}
			}
		}

		internal virtual Panel BodyPanel {
			get { return specDataInputPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { specDataInputPanel = value; }
		}

		internal virtual Button AddRowButton {
			get { return sortSpecDetailButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = SortSpecDetailButton_Click;
				if (sortSpecDetailButton != null) {
					sortSpecDetailButton.Click -= value2;
				}
				sortSpecDetailButton = value;
				if (sortSpecDetailButton != null) {
					sortSpecDetailButton.Click += value2;
				}
			}
		}

		internal virtual Panel ToolbarPanel2 {
			get { return discountPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { discountPanel = value; }
		}

		internal virtual Label DiscountBySpecCaption {
			get { return discountBySpecCaption; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { discountBySpecCaption = value; }
		}

		internal virtual TextBox DiscountBySpecTextBox {
			get { return discountBySpecTextBox; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				KeyPressEventHandler value2 = DiscountBySpecTextBox_KeyPress;
				EventHandler value3 = DiscountBySpecTextBox_TextChanged;
				MouseEventHandler value4 = DiscountBySpecTextBox_MouseDown;
				EventHandler value5 = DiscountBySpecTextBox_Leave;
				EventHandler value6 = DiscountBySpecTextBox_Enter;
				if (discountBySpecTextBox != null) {
					discountBySpecTextBox.KeyPress -= value2;
					discountBySpecTextBox.TextChanged -= value3;
					discountBySpecTextBox.MouseDown -= value4;
					discountBySpecTextBox.Leave -= value5;
					discountBySpecTextBox.Enter -= value6;
				}
				discountBySpecTextBox = value;
				if (discountBySpecTextBox != null) {
					discountBySpecTextBox.KeyPress += value2;
					discountBySpecTextBox.TextChanged += value3;
					discountBySpecTextBox.MouseDown += value4;
					discountBySpecTextBox.Leave += value5;
					discountBySpecTextBox.Enter += value6;
				}
			}
		}

		internal virtual Button ChangeDiscountBySpecButton {
			get { return changeDiscountBySpecButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = ChangeDiscountBySpecButton_Click;
				if (changeDiscountBySpecButton != null) {
					changeDiscountBySpecButton.Click -= value2;
				}
				changeDiscountBySpecButton = value;
				if (changeDiscountBySpecButton != null) {
					changeDiscountBySpecButton.Click += value2;
				}
			}
		}

		internal virtual FlowLayoutPanel ButtonFlowPanel {
			get { return flowLayoutPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { flowLayoutPanel = value; }
		}

		internal virtual Panel DiagnosisPfPanel {
			get { return diagnosisPfPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { diagnosisPfPanel = value; }
		}

		internal virtual GroupBox DiagnosisPfGroup {
			get { return diagnosisPfGroup; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { diagnosisPfGroup = value; }
		}

		internal virtual Button DoLastDiag2PfButton {
			get { return doLastDiag2PfButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = DoLastDiag2PfButton_Click;
				if (doLastDiag2PfButton != null) {
					doLastDiag2PfButton.Click -= value2;
				}
				doLastDiag2PfButton = value;
				if (doLastDiag2PfButton != null) {
					doLastDiag2PfButton.Click += value2;
				}
			}
		}

		internal virtual TextBox Diagnosis2PfTextBox {
			get { return diagnosis2PfTextBox; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { diagnosis2PfTextBox = value; }
		}

		internal virtual Button SetToday2Button {
			get { return setToday2Button; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = SetToday2Button_Click;
				if (setToday2Button != null) {
					setToday2Button.Click -= value2;
				}
				setToday2Button = value;
				if (setToday2Button != null) {
					setToday2Button.Click += value2;
				}
			}
		}

		internal virtual Button SetYesterday2Button {
			get { return setYesterday2Button; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = SetYesterday2Button_Click;
				if (setYesterday2Button != null) {
					setYesterday2Button.Click -= value2;
				}
				setYesterday2Button = value;
				if (setYesterday2Button != null) {
					setYesterday2Button.Click += value2;
				}
			}
		}

		internal virtual Button ClearButton {
			get { return diagnosis2PfButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = Diagnosis2PfButton_Click;
				if (diagnosis2PfButton != null) {
					diagnosis2PfButton.Click -= value2;
				}
				diagnosis2PfButton = value;
				if (diagnosis2PfButton != null) {
					diagnosis2PfButton.Click += value2;
				}
			}
		}

		internal virtual Button EditButton {
			get { return onsetDate2CalendarButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = OnsetDate2CalendarButton_Click;
				if (onsetDate2CalendarButton != null) {
					onsetDate2CalendarButton.Click -= value2;
				}
				onsetDate2CalendarButton = value;
				if (onsetDate2CalendarButton != null) {
					onsetDate2CalendarButton.Click += value2;
				}
			}
		}

		internal virtual Label Label15 {
			get { return label15; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { label15 = value; }
		}

		internal virtual Label DescriptionLabel {
			get { return label17; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { label17 = value; }
		}

		internal virtual TextBox NotesTextBox {
			get { return onsetDate2PfTextBox; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = OnsetDate2PfTextBox_Leave;
				EventHandler value3 = OnsetDate2PfTextBox_Enter;
				if (onsetDate2PfTextBox != null) {
					onsetDate2PfTextBox.Leave -= value2;
					onsetDate2PfTextBox.Enter -= value3;
				}
				onsetDate2PfTextBox = value;
				if (onsetDate2PfTextBox != null) {
					onsetDate2PfTextBox.Leave += value2;
					onsetDate2PfTextBox.Enter += value3;
				}
			}
		}

		internal virtual GroupBox Diagnosis1PfGroup {
			get { return diagnosis1PfGroup; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { diagnosis1PfGroup = value; }
		}

		internal virtual Button ApplyButton {
			get { return doLastDiag1PfButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = DoLastDiag1PfButton_Click;
				if (doLastDiag1PfButton != null) {
					doLastDiag1PfButton.Click -= value2;
				}
				doLastDiag1PfButton = value;
				if (doLastDiag1PfButton != null) {
					doLastDiag1PfButton.Click += value2;
				}
			}
		}

		internal virtual TextBox AmountTextBox {
			get { return diagnosis1PfTextBox; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { diagnosis1PfTextBox = value; }
		}

		internal virtual Button SetToday1Button {
			get { return setToday1Button; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = SetToday1Button_Click;
				if (setToday1Button != null) {
					setToday1Button.Click -= value2;
				}
				setToday1Button = value;
				if (setToday1Button != null) {
					setToday1Button.Click += value2;
				}
			}
		}

		internal virtual Button SetYesterday1Button {
			get { return setYesterday1Button; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = SetYesterday1Button_Click;
				if (setYesterday1Button != null) {
					setYesterday1Button.Click -= value2;
				}
				setYesterday1Button = value;
				if (setYesterday1Button != null) {
					setYesterday1Button.Click += value2;
				}
			}
		}

		internal virtual Button CloseButton {
			get { return diagnosis1PfButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = Diagnosis1PfButton_Click;
				if (diagnosis1PfButton != null) {
					diagnosis1PfButton.Click -= value2;
				}
				diagnosis1PfButton = value;
				if (diagnosis1PfButton != null) {
					diagnosis1PfButton.Click += value2;
				}
			}
		}

		internal virtual new Button HelpButton {
			get { return onsetDate1CalendarButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = OnsetDate1CalendarButton_Click;
				if (onsetDate1CalendarButton != null) {
					onsetDate1CalendarButton.Click -= value2;
				}
				onsetDate1CalendarButton = value;
				if (onsetDate1CalendarButton != null) {
					onsetDate1CalendarButton.Click += value2;
				}
			}
		}

		internal virtual Label Label14 {
			get { return label14; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { label14 = value; }
		}

		internal virtual Label DateLabel {
			get { return label4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { label4 = value; }
		}

		internal virtual TextBox OnsetDate1PfTextBox {
			get { return onsetDate1PfTextBox; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = OnsetDate1PfTextBox_Leave;
				EventHandler value3 = OnsetDate1PfTextBox_Enter;
				KeyPressEventHandler value4 = HeaderLabelFour;
				if (onsetDate1PfTextBox != null) {
					onsetDate1PfTextBox.Leave -= value2;
					onsetDate1PfTextBox.Enter -= value3;
					onsetDate1PfTextBox.KeyPress -= value4;
				}
				onsetDate1PfTextBox = value;
				if (onsetDate1PfTextBox != null) {
					onsetDate1PfTextBox.Leave += value2;
					onsetDate1PfTextBox.Enter += value3;
					onsetDate1PfTextBox.KeyPress += value4;
				}
			}
		}

		internal virtual Panel DiagnosisAnicomIpetPanel {
			get { return diagnosisAnicomIpetPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { diagnosisAnicomIpetPanel = value; }
		}

		internal virtual GroupBox SummaryGroupBox {
			get { return diagnosisAnicomIpetGroup; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { diagnosisAnicomIpetGroup = value; }
		}

		internal virtual Button RemoveButton {
			get { return doLastDiagAnicomIpetButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = DoLastDiagAnicomIpetButton_Click;
				if (doLastDiagAnicomIpetButton != null) {
					doLastDiagAnicomIpetButton.Click -= value2;
				}
				doLastDiagAnicomIpetButton = value;
				if (doLastDiagAnicomIpetButton != null) {
					doLastDiagAnicomIpetButton.Click += value2;
				}
			}
		}

		internal virtual Button SearchButton {
			get { return diagnosisButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = DiagnosisButton_Click;
				if (diagnosisButton != null) {
					diagnosisButton.Click -= value2;
				}
				diagnosisButton = value;
				if (diagnosisButton != null) {
					diagnosisButton.Click += value2;
				}
			}
		}

		internal virtual TextBox Diagnosis2AnicomIpetTextBox {
			get { return diagnosis2AnicomIpetTextBox; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = Diagnosis2AnicomIpetTextBox_Leave;
				EventHandler value3 = Diagnosis2AnicomIpetTextBox_Enter;
				EventHandler value4 = Diagnosis2AnicomIpetTextBox_TextChanged;
				if (diagnosis2AnicomIpetTextBox != null) {
					diagnosis2AnicomIpetTextBox.Leave -= value2;
					diagnosis2AnicomIpetTextBox.Enter -= value3;
					diagnosis2AnicomIpetTextBox.TextChanged -= value4;
				}
				diagnosis2AnicomIpetTextBox = value;
				if (diagnosis2AnicomIpetTextBox != null) {
					diagnosis2AnicomIpetTextBox.Leave += value2;
					diagnosis2AnicomIpetTextBox.Enter += value3;
					diagnosis2AnicomIpetTextBox.TextChanged += value4;
				}
			}
		}

		internal virtual TextBox Diagnosis1AnicomIpetTextBox {
			get { return diagnosis1AnicomIpetTextBox; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = Diagnosis1AnicomIpetTextBox_Leave;
				EventHandler value3 = Diagnosis1AnicomIpetTextBox_Enter;
				EventHandler value4 = Diagnosis1AnicomIpetTextBox_TextChanged;
				if (diagnosis1AnicomIpetTextBox != null) {
					diagnosis1AnicomIpetTextBox.Leave -= value2;
					diagnosis1AnicomIpetTextBox.Enter -= value3;
					diagnosis1AnicomIpetTextBox.TextChanged -= value4;
				}
				diagnosis1AnicomIpetTextBox = value;
				if (diagnosis1AnicomIpetTextBox != null) {
					diagnosis1AnicomIpetTextBox.Leave += value2;
					diagnosis1AnicomIpetTextBox.Enter += value3;
					diagnosis1AnicomIpetTextBox.TextChanged += value4;
				}
			}
		}

		internal virtual Panel ContentPanel2 {
			get { return specDetailPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { specDetailPanel = value; }
		}

		internal virtual C1FlexGrid SpecDetailGrid {
			get { return specDetailGrid; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				MouseEventHandler value2 = BottomPanel;
				SortColEventHandler value3 = SpecDetailGrid_BeforeSort;
				RowColEventHandler value4 = SpecDetailGrid_MouseLeaveCell;
				RowColEventHandler value5 = SpecDetailGrid_MouseEnterCell;
				EventHandler value6 = SpecDetailGrid_DoubleClick;
				BeforeMouseDownEventHandler value7 = SpecDetailGrid_BeforeDoubleClick;
				RowColEventHandler value8 = SpecDetailGrid_AfterEdit;
				EventHandler value9 = SpecDetailGrid_ChangeEdit;
				RowColEventHandler value10 = SpecDetailGrid_StartEdit;
				KeyPressEditEventHandler value11 = SpecDetailGrid_KeyPressEdit;
				KeyEditEventHandler value12 = SpecDetailGrid_KeyDownEdit;
				DragRowColEventHandler value13 = SpecDetailGrid_AfterDragRow;
				OwnerDrawCellEventHandler value14 = SpecDetailGrid_OwnerDrawCell;
				if ((object)specDetailGrid != null) {
					specDetailGrid.MouseDown -= value2;
					specDetailGrid.BeforeSort -= value3;
					specDetailGrid.MouseLeaveCell -= value4;
					specDetailGrid.MouseEnterCell -= value5;
					specDetailGrid.DoubleClick -= value6;
					specDetailGrid.BeforeDoubleClick -= value7;
					specDetailGrid.AfterEdit -= value8;
					specDetailGrid.ChangeEdit -= value9;
					specDetailGrid.StartEdit -= value10;
					specDetailGrid.KeyPressEdit -= value11;
					specDetailGrid.KeyDownEdit -= value12;
					specDetailGrid.AfterDragRow -= value13;
					specDetailGrid.OwnerDrawCell -= value14;
				}
				specDetailGrid = value;
				if ((object)specDetailGrid != null) {
					specDetailGrid.MouseDown += value2;
					specDetailGrid.BeforeSort += value3;
					specDetailGrid.MouseLeaveCell += value4;
					specDetailGrid.MouseEnterCell += value5;
					specDetailGrid.DoubleClick += value6;
					specDetailGrid.BeforeDoubleClick += value7;
					specDetailGrid.AfterEdit += value8;
					specDetailGrid.ChangeEdit += value9;
					specDetailGrid.StartEdit += value10;
					specDetailGrid.KeyPressEdit += value11;
					specDetailGrid.KeyDownEdit += value12;
					specDetailGrid.AfterDragRow += value13;
					specDetailGrid.OwnerDrawCell += value14;
				}
			}
		}

		internal virtual Panel Panel5 {
			get { return panel5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { panel5 = value; }
		}

		internal virtual Label DetailListSubtotalLabel {
			get { return detailListSubtotalLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { detailListSubtotalLabel = value; }
		}

		internal virtual Label CountLabel {
			get { return label9; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { label9 = value; }
		}

		internal virtual Panel Panel3 {
			get { return panel3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { panel3 = value; }
		}

		internal virtual Label DetailListCountLabel {
			get { return detailListCountLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { detailListCountLabel = value; }
		}

		internal virtual Label Label13 {
			get { return label13; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { label13 = value; }
		}

		internal virtual Button UpButton {
			get { return deleteSelectButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = DeleteSelectButton_Click;
				if (deleteSelectButton != null) {
					deleteSelectButton.Click -= value2;
				}
				deleteSelectButton = value;
				if (deleteSelectButton != null) {
					deleteSelectButton.Click += value2;
				}
			}
		}

		internal virtual Button DownButton {
			get { return deleteAllButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = DeleteAllButton_Click;
				if (deleteAllButton != null) {
					deleteAllButton.Click -= value2;
				}
				deleteAllButton = value;
				if (deleteAllButton != null) {
					deleteAllButton.Click += value2;
				}
			}
		}

		internal virtual Panel SelectSpecInsDataPanel {
			get { return selectSpecInsDataPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { selectSpecInsDataPanel = value; }
		}

		internal virtual Button ValidateButton {
			get { return consultDateNextButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = ConsultDateNextButton_Click;
				if (consultDateNextButton != null) {
					consultDateNextButton.Click -= value2;
				}
				consultDateNextButton = value;
				if (consultDateNextButton != null) {
					consultDateNextButton.Click += value2;
				}
			}
		}

		internal virtual Button ResetButton {
			get { return consultDatePrevButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = ConsultDatePrevButton_Click;
				if (consultDatePrevButton != null) {
					consultDatePrevButton.Click -= value2;
				}
				consultDatePrevButton = value;
				if (consultDatePrevButton != null) {
					consultDatePrevButton.Click += value2;
				}
			}
		}

		internal virtual PictureBox DiscountByPetPictureBox {
			get { return discountByPetPictureBox; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { discountByPetPictureBox = value; }
		}

		internal virtual Button SubmitButton {
			get { return consultDateButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = ConsultDateButton_Click;
				if (consultDateButton != null) {
					consultDateButton.Click -= value2;
				}
				consultDateButton = value;
				if (consultDateButton != null) {
					consultDateButton.Click += value2;
				}
			}
		}

		internal virtual ComboBox AttendingComboBox {
			get { return attendingComboBox; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { attendingComboBox = value; }
		}

		internal virtual Label HintLabel {
			get { return label21; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { label21 = value; }
		}

		internal virtual TextBox ConsultDateTextBox {
			get { return consultDateTextBox; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				KeyPressEventHandler value2 = HeaderLabelTwo;
				EventHandler value3 = ConsultDateTextBox_Leave;
				EventHandler value4 = ConsultDateTextBox_Enter;
				if (consultDateTextBox != null) {
					consultDateTextBox.KeyPress -= value2;
					consultDateTextBox.Leave -= value3;
					consultDateTextBox.Enter -= value4;
				}
				consultDateTextBox = value;
				if (consultDateTextBox != null) {
					consultDateTextBox.KeyPress += value2;
					consultDateTextBox.Leave += value3;
					consultDateTextBox.Enter += value4;
				}
			}
		}

		internal virtual Panel FilterPanel {
			get { return insDataPage1Panel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { insDataPage1Panel = value; }
		}

		internal virtual Panel ActionPanel {
			get { return insDataPage1DetailPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { insDataPage1DetailPanel = value; }
		}

		internal virtual Button BrowseButton {
			get { return insSettingButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value2 = InsSettingButton_Click;
				if (insSettingButton != null) {
					insSettingButton.Click -= value2;
				}
				insSettingButton = value;
				if (insSettingButton != null) {
					insSettingButton.Click += value2;
				}
			}
		}

		internal virtual Panel InfoPanel {
			get { return onsetDatePanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { onsetDatePanel = value; }
		}

		internal virtual Label OnsetDateLabel {
			get { return onsetDateLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { onsetDateLabel = value; }
		}

		internal virtual Label OnsetDateCaptionLabel {
			get { return onsetDateCaptionLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { onsetDateCaptionLabel = value; }
		}

		internal virtual Panel ApprovalNoPanel {
			get { return approvalNoPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { approvalNoPanel = value; }
		}

		internal virtual Label ApprovalNoMethodLabel {
			get { return approvalNoMethodLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { approvalNoMethodLabel = value; }
		}

		internal virtual Label ResultLabel {
			get { return approvalNoCaptionLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { approvalNoCaptionLabel = value; }
		}
	}
}
