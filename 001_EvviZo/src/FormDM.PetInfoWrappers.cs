using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormDM : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Label _TitleLabel2;

		internal virtual System.Windows.Forms.Label TitleLabel2 {
			get { return _TitleLabel2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_TitleLabel2 = value;
			}
		}

		private System.Windows.Forms.Panel _FooterLabel;

		internal virtual System.Windows.Forms.Panel FooterLabel {
			get { return _FooterLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_FooterLabel = value;
			}
		}

		private System.Windows.Forms.Button _CounterLabel;

		internal virtual System.Windows.Forms.Button CounterLabel {
			get { return _CounterLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = new EventHandler(CounterLabel_Click);
				if (_CounterLabel != null) {
					_CounterLabel.Click -= handler;
				}
				_CounterLabel = value;
				if (_CounterLabel != null) {
					_CounterLabel.Click += handler;
				}
			}
		}

		private System.Windows.Forms.Label _DetailLabel;

		internal virtual System.Windows.Forms.Label DetailLabel {
			get { return _DetailLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_DetailLabel = value;
			}
		}

		private System.Windows.Forms.Panel _RadioOptionSixth;

		internal virtual System.Windows.Forms.Panel RadioOptionSixth {
			get { return _RadioOptionSixth; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_RadioOptionSixth = value;
			}
		}

		private System.Windows.Forms.Panel _CancelButton;

		internal virtual System.Windows.Forms.Panel CancelButton {
			get { return _CancelButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_CancelButton = value;
			}
		}

		private System.Windows.Forms.Label _NoteLabel;

		internal virtual System.Windows.Forms.Label NoteLabel {
			get { return _NoteLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_NoteLabel = value;
			}
		}

		private System.Windows.Forms.Label _StatusLabel;

		internal virtual System.Windows.Forms.Label StatusLabel {
			get { return _StatusLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_StatusLabel = value;
			}
		}

		private System.Windows.Forms.GroupBox _InfoGroup;

		internal virtual System.Windows.Forms.GroupBox InfoGroup {
			get { return _InfoGroup; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_InfoGroup = value;
			}
		}

		private System.Windows.Forms.GroupBox _ButtonSixth;

		internal virtual System.Windows.Forms.GroupBox ButtonSixth {
			get { return _ButtonSixth; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ButtonSixth = value;
			}
		}

		private System.Windows.Forms.RadioButton _OptionRadio1;

		internal virtual System.Windows.Forms.RadioButton OptionRadio1 {
			get { return _OptionRadio1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionRadio1 = value;
			}
		}

		private System.Windows.Forms.RadioButton _DescriptionLabel;

		internal virtual System.Windows.Forms.RadioButton DescriptionLabel {
			get { return _DescriptionLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_DescriptionLabel = value;
			}
		}

		private System.Windows.Forms.GroupBox _ButtonPrimary2;

		internal virtual System.Windows.Forms.GroupBox ButtonPrimary2 {
			get { return _ButtonPrimary2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ButtonPrimary2 = value;
			}
		}

		private System.Windows.Forms.CheckBox _FirstCheck;

		internal virtual System.Windows.Forms.CheckBox FirstCheck {
			get { return _FirstCheck; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_FirstCheck = value;
			}
		}

		private System.Windows.Forms.CheckBox _OptionCheck1;

		internal virtual System.Windows.Forms.CheckBox OptionCheck1 {
			get { return _OptionCheck1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionCheck1 = value;
			}
		}

		private System.Windows.Forms.CheckBox _OptionCheck2;

		internal virtual System.Windows.Forms.CheckBox OptionCheck2 {
			get { return _OptionCheck2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionCheck2 = value;
			}
		}

		private System.Windows.Forms.CheckBox _OptionCheck3;

		internal virtual System.Windows.Forms.CheckBox OptionCheck3 {
			get { return _OptionCheck3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionCheck3 = value;
			}
		}

		private System.Windows.Forms.GroupBox _ButtonSecondary;

		internal virtual System.Windows.Forms.GroupBox ButtonSecondary {
			get { return _ButtonSecondary; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ButtonSecondary = value;
			}
		}

		private System.Windows.Forms.Button _CancelButton3;

		internal virtual System.Windows.Forms.Button CancelButton3 {
			get { return _CancelButton3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = new EventHandler(CancelButton3_Click);
				if (_CancelButton3 != null) {
					_CancelButton3.Click -= handler;
				}
				_CancelButton3 = value;
				if (_CancelButton3 != null) {
					_CancelButton3.Click += handler;
				}
			}
		}

		private System.Windows.Forms.Button _ConfirmButton;

		internal virtual System.Windows.Forms.Button ConfirmButton {
			get { return _ConfirmButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = new EventHandler(ConfirmButton_Click);
				if (_ConfirmButton != null) {
					_ConfirmButton.Click -= handler;
				}
				_ConfirmButton = value;
				if (_ConfirmButton != null) {
					_ConfirmButton.Click += handler;
				}
			}
		}

		private System.Windows.Forms.Button _AgeLabel3;

		internal virtual System.Windows.Forms.Button AgeLabel3 {
			get { return _AgeLabel3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = new EventHandler(AgeLabel3_Click);
				if (_AgeLabel3 != null) {
					_AgeLabel3.Click -= handler;
				}
				_AgeLabel3 = value;
				if (_AgeLabel3 != null) {
					_AgeLabel3.Click += handler;
				}
			}
		}

		private System.Windows.Forms.Label _CaptionLabel2;

		internal virtual System.Windows.Forms.Label CaptionLabel2 {
			get { return _CaptionLabel2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_CaptionLabel2 = value;
			}
		}

		private System.Windows.Forms.Label _HintLabel;

		internal virtual System.Windows.Forms.Label HintLabel {
			get { return _HintLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HintLabel = value;
			}
		}

		private System.Windows.Forms.Button _PrintButton;

		internal virtual System.Windows.Forms.Button PrintButton {
			get { return _PrintButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = new EventHandler(PrintButton_Click);
				if (_PrintButton != null) {
					_PrintButton.Click -= handler;
				}
				_PrintButton = value;
				if (_PrintButton != null) {
					_PrintButton.Click += handler;
				}
			}
		}

		private System.Windows.Forms.GroupBox _ButtonTertiary;

		internal virtual System.Windows.Forms.GroupBox ButtonTertiary {
			get { return _ButtonTertiary; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ButtonTertiary = value;
			}
		}

		private System.Windows.Forms.RadioButton _CodeLabel;

		internal virtual System.Windows.Forms.RadioButton CodeLabel {
			get { return _CodeLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = new EventHandler(CodeLabel_CheckedChanged);
				if (_CodeLabel != null) {
					_CodeLabel.CheckedChanged -= handler;
				}
				_CodeLabel = value;
				if (_CodeLabel != null) {
					_CodeLabel.CheckedChanged += handler;
				}
			}
		}

		private System.Windows.Forms.RadioButton _FourthRadio;

		internal virtual System.Windows.Forms.RadioButton FourthRadio {
			get { return _FourthRadio; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = new EventHandler(FourthRadio_CheckedChanged);
				if (_FourthRadio != null) {
					_FourthRadio.CheckedChanged -= handler;
				}
				_FourthRadio = value;
				if (_FourthRadio != null) {
					_FourthRadio.CheckedChanged += handler;
				}
			}
		}

		private C1.Win.C1Command.C1DockingTab _AllergiesTextBox;

		internal virtual C1.Win.C1Command.C1DockingTab AllergiesTextBox {
			get { return _AllergiesTextBox; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_AllergiesTextBox = value;
			}
		}

		private C1.Win.C1Command.C1DockingTabPage _CheckBoxFourth;

		internal virtual C1.Win.C1Command.C1DockingTabPage CheckBoxFourth {
			get { return _CheckBoxFourth; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_CheckBoxFourth = value;
			}
		}

		private C1.Win.C1Command.C1DockingTabPage _CheckBoxFifth;

		internal virtual C1.Win.C1Command.C1DockingTabPage CheckBoxFifth {
			get { return _CheckBoxFifth; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_CheckBoxFifth = value;
			}
		}

		private C1.Win.C1Command.C1DockingTabPage _CheckBoxSixth2;

		internal virtual C1.Win.C1Command.C1DockingTabPage CheckBoxSixth2 {
			get { return _CheckBoxSixth2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_CheckBoxSixth2 = value;
			}
		}

		private System.Windows.Forms.GroupBox _ButtonQuaternary;

		internal virtual System.Windows.Forms.GroupBox ButtonQuaternary {
			get { return _ButtonQuaternary; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ButtonQuaternary = value;
			}
		}

		private System.Windows.Forms.Label _DateLabel;

		internal virtual System.Windows.Forms.Label DateLabel {
			get { return _DateLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_DateLabel = value;
			}
		}

		private System.Windows.Forms.Label _TimeLabel;

		internal virtual System.Windows.Forms.Label TimeLabel {
			get { return _TimeLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_TimeLabel = value;
			}
		}

		private System.Windows.Forms.Label _NameLabel;

		internal virtual System.Windows.Forms.Label NameLabel {
			get { return _NameLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_NameLabel = value;
			}
		}

		private System.Windows.Forms.Label _AgeLabel;

		internal virtual System.Windows.Forms.Label AgeLabel {
			get { return _AgeLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_AgeLabel = value;
			}
		}

		private System.Windows.Forms.Label _WeightLabel;

		internal virtual System.Windows.Forms.Label WeightLabel {
			get { return _WeightLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_WeightLabel = value;
			}
		}

		private System.Windows.Forms.TextBox _CheckBoxThird;

		internal virtual System.Windows.Forms.TextBox CheckBoxThird {
			get { return _CheckBoxThird; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_CheckBoxThird = value;
			}
		}

		private System.Windows.Forms.TextBox _NotesBox2;

		internal virtual System.Windows.Forms.TextBox NotesBox2 {
			get { return _NotesBox2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_NotesBox2 = value;
			}
		}

		private System.Windows.Forms.Panel _OptionPanel1;

		internal virtual System.Windows.Forms.Panel OptionPanel1 {
			get { return _OptionPanel1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionPanel1 = value;
			}
		}

		private System.Windows.Forms.Label _BirthLabel;

		internal virtual System.Windows.Forms.Label BirthLabel {
			get { return _BirthLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_BirthLabel = value;
			}
		}

		private System.Windows.Forms.Label _BreedLabel2;

		internal virtual System.Windows.Forms.Label BreedLabel2 {
			get { return _BreedLabel2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_BreedLabel2 = value;
			}
		}

		private System.Windows.Forms.Panel _OptionPanel2;

		internal virtual System.Windows.Forms.Panel OptionPanel2 {
			get { return _OptionPanel2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionPanel2 = value;
			}
		}

		private System.Windows.Forms.Label _SexLabel;

		internal virtual System.Windows.Forms.Label SexLabel {
			get { return _SexLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_SexLabel = value;
			}
		}

		private System.Windows.Forms.Label _ColorLabel;

		internal virtual System.Windows.Forms.Label ColorLabel {
			get { return _ColorLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ColorLabel = value;
			}
		}

		private System.Windows.Forms.RadioButton _ApplyButton;

		internal virtual System.Windows.Forms.RadioButton ApplyButton {
			get { return _ApplyButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ApplyButton = value;
			}
		}

		private System.Windows.Forms.RadioButton _BottomPanel2;

		internal virtual System.Windows.Forms.RadioButton BottomPanel2 {
			get { return _BottomPanel2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_BottomPanel2 = value;
			}
		}

		private System.Windows.Forms.RadioButton _ButtonConfirm;

		internal virtual System.Windows.Forms.RadioButton ButtonConfirm {
			get { return _ButtonConfirm; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ButtonConfirm = value;
			}
		}

		private System.Windows.Forms.RadioButton _ActiveCheck;

		internal virtual System.Windows.Forms.RadioButton ActiveCheck {
			get { return _ActiveCheck; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ActiveCheck = value;
			}
		}

		private System.Windows.Forms.RadioButton _OptionRadio2;

		internal virtual System.Windows.Forms.RadioButton OptionRadio2 {
			get { return _OptionRadio2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionRadio2 = value;
			}
		}

		private System.Windows.Forms.Panel _ChartPanel;

		internal virtual System.Windows.Forms.Panel ChartPanel {
			get { return _ChartPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ChartPanel = value;
			}
		}

		private System.Windows.Forms.RadioButton _OptionRadio3;

		internal virtual System.Windows.Forms.RadioButton OptionRadio3 {
			get { return _OptionRadio3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = new EventHandler(OptionRadio3_CheckedChanged);
				if (_OptionRadio3 != null) {
					_OptionRadio3.CheckedChanged -= handler;
				}
				_OptionRadio3 = value;
				if (_OptionRadio3 != null) {
					_OptionRadio3.CheckedChanged += handler;
				}
			}
		}

		private System.Windows.Forms.Panel _OptionPanel3;

		internal virtual System.Windows.Forms.Panel OptionPanel3 {
			get { return _OptionPanel3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionPanel3 = value;
			}
		}

		private System.Windows.Forms.GroupBox _VaccineGroup;

		internal virtual System.Windows.Forms.GroupBox VaccineGroup {
			get { return _VaccineGroup; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_VaccineGroup = value;
			}
		}

		private System.Windows.Forms.Label _VaccineLabel;

		internal virtual System.Windows.Forms.Label VaccineLabel {
			get { return _VaccineLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_VaccineLabel = value;
			}
		}

		private System.Windows.Forms.Label _VaccineDateLabel;

		internal virtual System.Windows.Forms.Label VaccineDateLabel {
			get { return _VaccineDateLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_VaccineDateLabel = value;
			}
		}

		private System.Windows.Forms.Label _VaccineNoteLabel;

		internal virtual System.Windows.Forms.Label VaccineNoteLabel {
			get { return _VaccineNoteLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_VaccineNoteLabel = value;
			}
		}

		private System.Windows.Forms.Label _WeightValueLabel;

		internal virtual System.Windows.Forms.Label WeightValueLabel {
			get { return _WeightValueLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_WeightValueLabel = value;
			}
		}

		private System.Windows.Forms.Label _HeightLabel;

		internal virtual System.Windows.Forms.Label HeightLabel {
			get { return _HeightLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HeightLabel = value;
			}
		}

		private System.Windows.Forms.Label _TemperatureLabel;

		internal virtual System.Windows.Forms.Label TemperatureLabel {
			get { return _TemperatureLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_TemperatureLabel = value;
			}
		}

		private System.Windows.Forms.CheckBox _OptionCheck4;

		internal virtual System.Windows.Forms.CheckBox OptionCheck4 {
			get { return _OptionCheck4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionCheck4 = value;
			}
		}

		private System.Windows.Forms.CheckBox _OptionCheck5;

		internal virtual System.Windows.Forms.CheckBox OptionCheck5 {
			get { return _OptionCheck5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionCheck5 = value;
			}
		}

		private System.Windows.Forms.CheckBox _MicrochipCheck;

		internal virtual System.Windows.Forms.CheckBox MicrochipCheck {
			get { return _MicrochipCheck; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_MicrochipCheck = value;
			}
		}

		private System.Windows.Forms.CheckBox _OptionCheck6;

		internal virtual System.Windows.Forms.CheckBox OptionCheck6 {
			get { return _OptionCheck6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionCheck6 = value;
			}
		}

		private System.Windows.Forms.CheckBox _OptionCheck7;

		internal virtual System.Windows.Forms.CheckBox OptionCheck7 {
			get { return _OptionCheck7; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionCheck7 = value;
			}
		}

		private System.Windows.Forms.CheckBox _OptionCheck8;

		internal virtual System.Windows.Forms.CheckBox OptionCheck8 {
			get { return _OptionCheck8; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionCheck8 = value;
			}
		}

		private System.Windows.Forms.CheckBox _OptionCheck9;

		internal virtual System.Windows.Forms.CheckBox OptionCheck9 {
			get { return _OptionCheck9; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionCheck9 = value;
			}
		}

		private System.Windows.Forms.Panel _OptionPanel4;

		internal virtual System.Windows.Forms.Panel OptionPanel4 {
			get { return _OptionPanel4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionPanel4 = value;
			}
		}

		private System.Windows.Forms.Label _ContactLabel;

		internal virtual System.Windows.Forms.Label ContactLabel {
			get { return _ContactLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ContactLabel = value;
			}
		}

		private System.Windows.Forms.Label _AddressLabel;

		internal virtual System.Windows.Forms.Label AddressLabel {
			get { return _AddressLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_AddressLabel = value;
			}
		}

		private System.Windows.Forms.Panel _OptionPanel5;

		internal virtual System.Windows.Forms.Panel OptionPanel5 {
			get { return _OptionPanel5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionPanel5 = value;
			}
		}

		private System.Windows.Forms.Label _OwnerLabel;

		internal virtual System.Windows.Forms.Label OwnerLabel {
			get { return _OwnerLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OwnerLabel = value;
			}
		}

		private System.Windows.Forms.Label _PhoneLabel;

		internal virtual System.Windows.Forms.Label PhoneLabel {
			get { return _PhoneLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_PhoneLabel = value;
			}
		}

		private System.Windows.Forms.Panel _OptionPanel6;

		internal virtual System.Windows.Forms.Panel OptionPanel6 {
			get { return _OptionPanel6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionPanel6 = value;
			}
		}

		private System.Windows.Forms.Label _EmailLabel;

		internal virtual System.Windows.Forms.Label EmailLabel {
			get { return _EmailLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_EmailLabel = value;
			}
		}

		private System.Windows.Forms.Label _ClinicLabel;

		internal virtual System.Windows.Forms.Label ClinicLabel {
			get { return _ClinicLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ClinicLabel = value;
			}
		}

		private System.Windows.Forms.Panel _OptionPanel7;

		internal virtual System.Windows.Forms.Panel OptionPanel7 {
			get { return _OptionPanel7; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionPanel7 = value;
			}
		}

		private System.Windows.Forms.Label _VisitLabel;

		internal virtual System.Windows.Forms.Label VisitLabel {
			get { return _VisitLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_VisitLabel = value;
			}
		}

		private System.Windows.Forms.Label _FeeLabel;

		internal virtual System.Windows.Forms.Label FeeLabel {
			get { return _FeeLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_FeeLabel = value;
			}
		}

		private C1.Win.C1FlexGrid.C1FlexGrid _FemaleRadioButton;

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid FemaleRadioButton {
			get { return _FemaleRadioButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_FemaleRadioButton = value;
			}
		}

		private C1.Win.C1FlexGrid.C1FlexGrid _HistoryGrid;

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid HistoryGrid {
			get { return _HistoryGrid; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryGrid = value;
			}
		}

		private System.Windows.Forms.Label _ServiceLabel;

		internal virtual System.Windows.Forms.Label ServiceLabel {
			get { return _ServiceLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ServiceLabel = value;
			}
		}

		private System.Windows.Forms.Label _ServiceDateLabel;

		internal virtual System.Windows.Forms.Label ServiceDateLabel {
			get { return _ServiceDateLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ServiceDateLabel = value;
			}
		}

		private System.Windows.Forms.Label _ServiceNoteLabel;

		internal virtual System.Windows.Forms.Label ServiceNoteLabel {
			get { return _ServiceNoteLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ServiceNoteLabel = value;
			}
		}

		private System.Windows.Forms.Label _ServiceFeeLabel;

		internal virtual System.Windows.Forms.Label ServiceFeeLabel {
			get { return _ServiceFeeLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ServiceFeeLabel = value;
			}
		}

		private System.Windows.Forms.Label _ServiceStatusLabel;

		internal virtual System.Windows.Forms.Label ServiceStatusLabel {
			get { return _ServiceStatusLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ServiceStatusLabel = value;
			}
		}

		private System.Windows.Forms.Panel _OptionPanel8;

		internal virtual System.Windows.Forms.Panel OptionPanel8 {
			get { return _OptionPanel8; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionPanel8 = value;
			}
		}

		private System.Windows.Forms.Label _ReminderLabel;

		internal virtual System.Windows.Forms.Label ReminderLabel {
			get { return _ReminderLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ReminderLabel = value;
			}
		}

		private System.Windows.Forms.Label _ReminderDateLabel;

		internal virtual System.Windows.Forms.Label ReminderDateLabel {
			get { return _ReminderDateLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ReminderDateLabel = value;
			}
		}

		private C1.Win.C1Command.C1DockingTabPage _NotesTabPage;

		internal virtual C1.Win.C1Command.C1DockingTabPage NotesTabPage {
			get { return _NotesTabPage; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_NotesTabPage = value;
			}
		}

		private System.Windows.Forms.CheckBox _OptionCheck10;

		internal virtual System.Windows.Forms.CheckBox OptionCheck10 {
			get { return _OptionCheck10; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_OptionCheck10 = value;
			}
		}

		private System.Windows.Forms.Button _BreedLabel3;

		internal virtual System.Windows.Forms.Button BreedLabel3 {
			get { return _BreedLabel3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = new EventHandler(BreedLabel3_Click);
				if (_BreedLabel3 != null) {
					_BreedLabel3.Click -= handler;
				}
				_BreedLabel3 = value;
				if (_BreedLabel3 != null) {
					_BreedLabel3.Click += handler;
				}
			}
		}

		private System.Windows.Forms.Button _PreviewButton;

		internal virtual System.Windows.Forms.Button PreviewButton {
			get { return _PreviewButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = new EventHandler(PreviewButton_Click);
				if (_PreviewButton != null) {
					_PreviewButton.Click -= handler;
				}
				_PreviewButton = value;
				if (_PreviewButton != null) {
					_PreviewButton.Click += handler;
				}
			}
		}

		private System.Windows.Forms.Button _CloseButton;

		internal virtual System.Windows.Forms.Button CloseButton {
			get { return _CloseButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler handler = new EventHandler(PreviewButton_Click);
				if (_CloseButton != null) {
					_CloseButton.Click -= handler;
				}
				_CloseButton = value;
				if (_CloseButton != null) {
					_CloseButton.Click += handler;
				}
			}
		}
	}
}
