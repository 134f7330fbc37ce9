using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class FormAccount: System.Windows.Forms.Form
    {
        private TextBox _AccountNameTextBox;
        private TextBox _ActionButton02;
        private TextBox _ActionButton03;
        private Label _AccountNameLabel;
        private Label _OwnerNameLabel;
        private Label _PhoneLabel;
        private Label _AddressLabel;
        private Label _MemoLabel;
        private GroupBox _DetailsGroupBox;
        private RadioButton _OptionRadioButton1;
        private RadioButton _OptionRadioButton2;
        private RadioButton _OtherRadioButton;
        private Button _FormPanel08;
        private Button _CommandButton1;
        private TextBox _BreedTextBox;
        private TextBox _ActionButton05;
        private TextBox _ActionButton06;
        private Label _BreedLabel;
        private Label _ColorLabel;
        private Label _BirthDateLabel;
        private TextBox _ActionButton07;
        private Label _WeightLabel;
        private Label _NoteLabel;
        private Label _VaccineLabel;
        private Label _StatusLabel;
        private Label _ReminderLabel;
        private GroupBox _ChoiceRadio01;
        private CheckBox _AutoRefreshTimer;
        private Label _SpeciesLabel;
        private ComboBox _SelectionComboBox;
        private Label _GenderLabel;
        private CheckBox _NeuteredCheckBox;
        private CheckBox _MicrochipCheckBox;
        private CheckBox _AdoptedCheckBox;
        private Label _AgeLabel;
        private NumericUpDown _ActiveCheckBox;
        private Label _WeightUnitLabel;
        private Panel _ButtonPanel;
        private Button _CommandButton2;
        private Button _ClearButton2;
        private Button _BackButton;
        private Label _ChartLabel;
        private Label _PhotoLabel;
        private Button _ExportButton2;
        private Panel _PhotoPanel;
        private Panel _InnerPanel;
        private FlowLayoutPanel _ButtonFlowPanel;
        private Panel _HeaderPanel2;
        private PanelEx _HeaderPanelEx;
        private Label _HistoryLabel;
        private Label _DateLabel;
        private CheckBox _AgeDropDown;
        private C1.Win.C1SuperTooltip.C1SuperTooltip _SuperTooltip;
        private Label _HintLabel;
        private Button _DeleteButton;
        private Button _CommandButton3;
        private Button _CloseButton;
        private Label _TitleLabel;
        private Button _HeaderPanel;
        private TextBox _ActionButton08;
        private Panel _FooterPanel;
        private Label _ErrorLabel;
        private Panel _MiddlePanel;
        private Panel _BottomPanel;
        private Label _UnitLabel;
        private Button _RefreshButton;
        private Label _CountLabel;
        private Button _ContentPanel;
        private Label _SummaryLabel;
        private PictureBox _ImagePictureBox;
        private ComboBox _ActiveCheckBox2;
        private CheckBox _ArchivedCheckBox;
        private Button _ButtonPanel2;
        private Button _ApplyButton;
        private Button _BackToListButton;

        internal virtual TextBox AccountNameTextBox
        {
            get
            {
                return _AccountNameTextBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler keyPressHandler = AccountNameTextBox_KeyPress;
                if (_AccountNameTextBox != null)
                {
                    _AccountNameTextBox.KeyPress -= keyPressHandler;
                }

                _AccountNameTextBox = value;
                if (_AccountNameTextBox != null)
                {
                    _AccountNameTextBox.KeyPress += keyPressHandler;
                }
            }
        }

        internal virtual TextBox ActionButton02
        {
            get
            {
                return _ActionButton02;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler mouseDownHandler = ActionButton02_MouseDown;
                EventHandler enterHandler = ActionButton02_Enter;
                if (_ActionButton02 != null)
                {
                    _ActionButton02.MouseDown -= mouseDownHandler;
                    _ActionButton02.Enter -= enterHandler;
                }

                _ActionButton02 = value;
                if (_ActionButton02 != null)
                {
                    _ActionButton02.MouseDown += mouseDownHandler;
                    _ActionButton02.Enter += enterHandler;
                }
            }
        }

        internal virtual TextBox ActionButton03
        {
            get
            {
                return _ActionButton03;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler leaveHandler = ActionButton03_Leave;
                MouseEventHandler mouseDownHandler = ActionButton03_MouseDown;
                EventHandler enterHandler = ActionButton03_Enter;
                if (_ActionButton03 != null)
                {
                    _ActionButton03.Leave -= leaveHandler;
                    _ActionButton03.MouseDown -= mouseDownHandler;
                    _ActionButton03.Enter -= enterHandler;
                }

                _ActionButton03 = value;
                if (_ActionButton03 != null)
                {
                    _ActionButton03.Leave += leaveHandler;
                    _ActionButton03.MouseDown += mouseDownHandler;
                    _ActionButton03.Enter += enterHandler;
                }
            }
        }

        internal virtual Label AccountNameLabel
        {
            get
            {
                return _AccountNameLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _AccountNameLabel = value;
            }
        }

        internal virtual Label OwnerNameLabel
        {
            get
            {
                return _OwnerNameLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _OwnerNameLabel = value;
            }
        }

        internal virtual Label PhoneLabel
        {
            get
            {
                return _PhoneLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _PhoneLabel = value;
            }
        }

        internal virtual Label AddressLabel
        {
            get
            {
                return _AddressLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _AddressLabel = value;
            }
        }

        internal virtual Label MemoLabel
        {
            get
            {
                return _MemoLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _MemoLabel = value;
            }
        }

        internal virtual GroupBox DetailsGroupBox
        {
            get
            {
                return _DetailsGroupBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _DetailsGroupBox = value;
            }
        }

        internal virtual RadioButton OptionRadioButton1
        {
            get
            {
                return _OptionRadioButton1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler checkedChangedHandler = OptionRadioButton1_CheckedChanged;
                if (_OptionRadioButton1 != null)
                {
                    _OptionRadioButton1.CheckedChanged -= checkedChangedHandler;
                }

                _OptionRadioButton1 = value;
                if (_OptionRadioButton1 != null)
                {
                    _OptionRadioButton1.CheckedChanged += checkedChangedHandler;
                }
            }
        }

        internal virtual RadioButton OptionRadioButton2
        {
            get
            {
                return _OptionRadioButton2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler checkedChangedHandler = OptionRadioButton2_CheckedChanged;
                if (_OptionRadioButton2 != null)
                {
                    _OptionRadioButton2.CheckedChanged -= checkedChangedHandler;
                }

                _OptionRadioButton2 = value;
                if (_OptionRadioButton2 != null)
                {
                    _OptionRadioButton2.CheckedChanged += checkedChangedHandler;
                }
            }
        }

        internal virtual RadioButton OtherRadioButton
        {
            get
            {
                return _OtherRadioButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler checkedChangedHandler = OtherRadioButton_CheckedChanged;
                if (_OtherRadioButton != null)
                {
                    _OtherRadioButton.CheckedChanged -= checkedChangedHandler;
                }

                _OtherRadioButton = value;
                if (_OtherRadioButton != null)
                {
                    _OtherRadioButton.CheckedChanged += checkedChangedHandler;
                }
            }
        }

        internal virtual Button FormPanel08
        {
            get
            {
                return _FormPanel08;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler clickHandler = FormPanel08_Click;
                if (_FormPanel08 != null)
                {
                    _FormPanel08.Click -= clickHandler;
                }

                _FormPanel08 = value;
                if (_FormPanel08 != null)
                {
                    _FormPanel08.Click += clickHandler;
                }
            }
        }

        internal virtual Button CommandButton1
        {
            get
            {
                return _CommandButton1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler clickHandler = CommandButton1_Click;
                if (_CommandButton1 != null)
                {
                    _CommandButton1.Click -= clickHandler;
                }

                _CommandButton1 = value;
                if (_CommandButton1 != null)
                {
                    _CommandButton1.Click += clickHandler;
                }
            }
        }

        internal virtual TextBox BreedTextBox
        {
            get
            {
                return _BreedTextBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler keyPressHandler = BreedTextBox_KeyPress;
                EventHandler textChangedHandler = BreedTextBox_TextChanged;
                if (_BreedTextBox != null)
                {
                    _BreedTextBox.KeyPress -= keyPressHandler;
                    _BreedTextBox.TextChanged -= textChangedHandler;
                }

                _BreedTextBox = value;
                if (_BreedTextBox != null)
                {
                    _BreedTextBox.KeyPress += keyPressHandler;
                    _BreedTextBox.TextChanged += textChangedHandler;
                }
            }
        }

        internal virtual TextBox ActionButton05
        {
            get
            {
                return _ActionButton05;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler mouseDownHandler = ActionButton05_MouseDown;
                EventHandler enterHandler = ActionButton05_Enter;
                if (_ActionButton05 != null)
                {
                    _ActionButton05.MouseDown -= mouseDownHandler;
                    _ActionButton05.Enter -= enterHandler;
                }

                _ActionButton05 = value;
                if (_ActionButton05 != null)
                {
                    _ActionButton05.MouseDown += mouseDownHandler;
                    _ActionButton05.Enter += enterHandler;
                }
            }
        }

        internal virtual TextBox ActionButton06
        {
            get
            {
                return _ActionButton06;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler leaveHandler = ActionButton06_Leave;
                MouseEventHandler mouseDownHandler = ActionButton06_MouseDown;
                EventHandler enterHandler = ActionButton06_Enter;
                if (_ActionButton06 != null)
                {
                    _ActionButton06.Leave -= leaveHandler;
                    _ActionButton06.MouseDown -= mouseDownHandler;
                    _ActionButton06.Enter -= enterHandler;
                }

                _ActionButton06 = value;
                if (_ActionButton06 != null)
                {
                    _ActionButton06.Leave += leaveHandler;
                    _ActionButton06.MouseDown += mouseDownHandler;
                    _ActionButton06.Enter += enterHandler;
                }
            }
        }

        internal virtual Label BreedLabel
        {
            get
            {
                return _BreedLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _BreedLabel = value;
            }
        }

        internal virtual Label ColorLabel
        {
            get
            {
                return _ColorLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ColorLabel = value;
            }
        }

        internal virtual Label BirthDateLabel
        {
            get
            {
                return _BirthDateLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _BirthDateLabel = value;
            }
        }

        internal virtual TextBox ActionButton07
        {
            get
            {
                return _ActionButton07;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler keyPressHandler = ActionButton07_KeyPress;
                EventHandler textChangedHandler = ActionButton07_TextChanged;
                if (_ActionButton07 != null)
                {
                    _ActionButton07.KeyPress -= keyPressHandler;
                    _ActionButton07.TextChanged -= textChangedHandler;
                }

                _ActionButton07 = value;
                if (_ActionButton07 != null)
                {
                    _ActionButton07.KeyPress += keyPressHandler;
                    _ActionButton07.TextChanged += textChangedHandler;
                }
            }
        }

        internal virtual Label WeightLabel
        {
            get
            {
                return _WeightLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _WeightLabel = value;
            }
        }

        internal virtual Label NoteLabel
        {
            get
            {
                return _NoteLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _NoteLabel = value;
            }
        }

        internal virtual Label VaccineLabel
        {
            get
            {
                return _VaccineLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _VaccineLabel = value;
            }
        }

        internal virtual Label StatusLabel
        {
            get
            {
                return _StatusLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _StatusLabel = value;
            }
        }

        internal virtual Label ReminderLabel
        {
            get
            {
                return _ReminderLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ReminderLabel = value;
            }
        }

        internal virtual GroupBox ChoiceRadio01
        {
            get
            {
                return _ChoiceRadio01;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ChoiceRadio01 = value;
            }
        }

        internal virtual CheckBox AutoRefreshTimer
        {
            get
            {
                return _AutoRefreshTimer;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler checkedChangedHandler = AutoRefreshTimer_CheckedChanged;
                if (_AutoRefreshTimer != null)
                {
                    _AutoRefreshTimer.CheckedChanged -= checkedChangedHandler;
                }

                _AutoRefreshTimer = value;
                if (_AutoRefreshTimer != null)
                {
                    _AutoRefreshTimer.CheckedChanged += checkedChangedHandler;
                }
            }
        }

        internal virtual Label SpeciesLabel
        {
            get
            {
                return _SpeciesLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SpeciesLabel = value;
            }
        }

        internal virtual ComboBox SelectionComboBox
        {
            get
            {
                return _SelectionComboBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SelectionComboBox = value;
            }
        }

        internal virtual Label GenderLabel
        {
            get
            {
                return _GenderLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GenderLabel = value;
            }
        }

        internal virtual CheckBox NeuteredCheckBox
        {
            get
            {
                return _NeuteredCheckBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler checkedChangedHandler = NeuteredCheckBox_CheckedChanged;
                if (_NeuteredCheckBox != null)
                {
                    _NeuteredCheckBox.CheckedChanged -= checkedChangedHandler;
                }

                _NeuteredCheckBox = value;
                if (_NeuteredCheckBox != null)
                {
                    _NeuteredCheckBox.CheckedChanged += checkedChangedHandler;
                }
            }
        }

        internal virtual CheckBox MicrochipCheckBox
        {
            get
            {
                return _MicrochipCheckBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler checkedChangedHandler = MicrochipCheckBox_CheckedChanged;
                if (_MicrochipCheckBox != null)
                {
                    _MicrochipCheckBox.CheckedChanged -= checkedChangedHandler;
                }

                _MicrochipCheckBox = value;
                if (_MicrochipCheckBox != null)
                {
                    _MicrochipCheckBox.CheckedChanged += checkedChangedHandler;
                }
            }
        }

        internal virtual CheckBox AdoptedCheckBox
        {
            get
            {
                return _AdoptedCheckBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler checkedChangedHandler = AdoptedCheckBox_CheckedChanged;
                if (_AdoptedCheckBox != null)
                {
                    _AdoptedCheckBox.CheckedChanged -= checkedChangedHandler;
                }

                _AdoptedCheckBox = value;
                if (_AdoptedCheckBox != null)
                {
                    _AdoptedCheckBox.CheckedChanged += checkedChangedHandler;
                }
            }
        }

        internal virtual Label AgeLabel
        {
            get
            {
                return _AgeLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _AgeLabel = value;
            }
        }

        internal virtual NumericUpDown ActiveCheckBox
        {
            get
            {
                return _ActiveCheckBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler valueChangedHandler = ActiveCheckBox_ValueChanged;
                if (_ActiveCheckBox != null)
                {
                    _ActiveCheckBox.ValueChanged -= valueChangedHandler;
                }

                _ActiveCheckBox = value;
                if (_ActiveCheckBox != null)
                {
                    _ActiveCheckBox.ValueChanged += valueChangedHandler;
                }
            }
        }

        internal virtual Label WeightUnitLabel
        {
            get
            {
                return _WeightUnitLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _WeightUnitLabel = value;
            }
        }

        internal virtual Panel ButtonPanel
        {
            get
            {
                return _ButtonPanel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ButtonPanel = value;
            }
        }

        internal virtual Button CommandButton2
        {
            get
            {
                return _CommandButton2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler clickHandler = CommandButton2_Click;
                if (_CommandButton2 != null)
                {
                    _CommandButton2.Click -= clickHandler;
                }

                _CommandButton2 = value;
                if (_CommandButton2 != null)
                {
                    _CommandButton2.Click += clickHandler;
                }
            }
        }

        internal virtual Button ClearButton2
        {
            get
            {
                return _ClearButton2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ClearButton2 = value;
            }
        }

        internal virtual Button BackButton
        {
            get
            {
                return _BackButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler clickHandler = BackButton_Click;
                if (_BackButton != null)
                {
                    _BackButton.Click -= clickHandler;
                }

                _BackButton = value;
                if (_BackButton != null)
                {
                    _BackButton.Click += clickHandler;
                }
            }
        }

        internal virtual Label ChartLabel
        {
            get
            {
                return _ChartLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ChartLabel = value;
            }
        }

        internal virtual Label PhotoLabel
        {
            get
            {
                return _PhotoLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _PhotoLabel = value;
            }
        }

        internal virtual Button ExportButton2
        {
            get
            {
                return _ExportButton2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler clickHandler = ExportButton2_Click;
                if (_ExportButton2 != null)
                {
                    _ExportButton2.Click -= clickHandler;
                }

                _ExportButton2 = value;
                if (_ExportButton2 != null)
                {
                    _ExportButton2.Click += clickHandler;
                }
            }
        }

        internal virtual Panel PhotoPanel
        {
            get
            {
                return _PhotoPanel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _PhotoPanel = value;
            }
        }

        internal virtual Panel InnerPanel
        {
            get
            {
                return _InnerPanel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InnerPanel = value;
            }
        }

        internal virtual FlowLayoutPanel ButtonFlowPanel
        {
            get
            {
                return _ButtonFlowPanel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ButtonFlowPanel = value;
            }
        }

        internal virtual Panel HeaderPanel2
        {
            get
            {
                return _HeaderPanel2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _HeaderPanel2 = value;
            }
        }

        internal virtual PanelEx HeaderPanelEx
        {
            get
            {
                return _HeaderPanelEx;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _HeaderPanelEx = value;
            }
        }

        internal virtual Label HistoryLabel
        {
            get
            {
                return _HistoryLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _HistoryLabel = value;
            }
        }

        internal virtual Label DateLabel
        {
            get
            {
                return _DateLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _DateLabel = value;
            }
        }

        internal virtual CheckBox AgeDropDown
        {
            get
            {
                return _AgeDropDown;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler checkedChangedHandler = AgeDropDown_CheckedChanged;
                if (_AgeDropDown != null)
                {
                    _AgeDropDown.CheckedChanged -= checkedChangedHandler;
                }

                _AgeDropDown = value;
                if (_AgeDropDown != null)
                {
                    _AgeDropDown.CheckedChanged += checkedChangedHandler;
                }
            }
        }

        internal virtual C1.Win.C1SuperTooltip.C1SuperTooltip SuperTooltip
        {
            get
            {
                return _SuperTooltip;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SuperTooltip = value;
            }
        }

        internal virtual Label HintLabel
        {
            get
            {
                return _HintLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _HintLabel = value;
            }
        }

        internal virtual Button DeleteButton
        {
            get
            {
                return _DeleteButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler clickHandler = DeleteButton_Click;
                if (_DeleteButton != null)
                {
                    _DeleteButton.Click -= clickHandler;
                }

                _DeleteButton = value;
                if (_DeleteButton != null)
                {
                    _DeleteButton.Click += clickHandler;
                }
            }
        }

        internal virtual Button CommandButton3
        {
            get
            {
                return _CommandButton3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler clickHandler = CommandButton3_Click;
                if (_CommandButton3 != null)
                {
                    _CommandButton3.Click -= clickHandler;
                }

                _CommandButton3 = value;
                if (_CommandButton3 != null)
                {
                    _CommandButton3.Click += clickHandler;
                }
            }
        }

        internal virtual Button CloseButton
        {
            get
            {
                return _CloseButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _CloseButton = value;
            }
        }

        internal virtual Label TitleLabel
        {
            get
            {
                return _TitleLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler textChangedHandler = TitleLabel_TextChanged;
                if (_TitleLabel != null)
                {
                    _TitleLabel.TextChanged -= textChangedHandler;
                }

                _TitleLabel = value;
                if (_TitleLabel != null)
                {
                    _TitleLabel.TextChanged += textChangedHandler;
                }
            }
        }

        internal virtual Button HeaderPanel
        {
            get
            {
                return _HeaderPanel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler clickHandler = HeaderPanel_Click;
                if (_HeaderPanel != null)
                {
                    _HeaderPanel.Click -= clickHandler;
                }

                _HeaderPanel = value;
                if (_HeaderPanel != null)
                {
                    _HeaderPanel.Click += clickHandler;
                }
            }
        }

        internal virtual TextBox ActionButton08
        {
            get
            {
                return _ActionButton08;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler keyPressHandler = ActionButton08_KeyPress;
                EventHandler textChangedHandler = ActionButton08_TextChanged;
                MouseEventHandler mouseDownHandler = ActionButton08_MouseDown;
                EventHandler leaveHandler = ActionButton08_Leave;
                EventHandler enterHandler = ActionButton08_Enter;
                if (_ActionButton08 != null)
                {
                    _ActionButton08.KeyPress -= keyPressHandler;
                    _ActionButton08.TextChanged -= textChangedHandler;
                    _ActionButton08.MouseDown -= mouseDownHandler;
                    _ActionButton08.Leave -= leaveHandler;
                    _ActionButton08.Enter -= enterHandler;
                }

                _ActionButton08 = value;
                if (_ActionButton08 != null)
                {
                    _ActionButton08.KeyPress += keyPressHandler;
                    _ActionButton08.TextChanged += textChangedHandler;
                    _ActionButton08.MouseDown += mouseDownHandler;
                    _ActionButton08.Leave += leaveHandler;
                    _ActionButton08.Enter += enterHandler;
                }
            }
        }

        internal virtual Panel FooterPanel
        {
            get
            {
                return _FooterPanel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _FooterPanel = value;
            }
        }

        internal virtual Label ErrorLabel
        {
            get
            {
                return _ErrorLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ErrorLabel = value;
            }
        }

        internal virtual Panel MiddlePanel
        {
            get
            {
                return _MiddlePanel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _MiddlePanel = value;
            }
        }

        internal virtual Panel BottomPanel
        {
            get
            {
                return _BottomPanel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _BottomPanel = value;
            }
        }

        internal virtual Label UnitLabel
        {
            get
            {
                return _UnitLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _UnitLabel = value;
            }
        }

        internal virtual Button RefreshButton
        {
            get
            {
                return _RefreshButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RefreshButton = value;
            }
        }

        internal virtual Label CountLabel
        {
            get
            {
                return _CountLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _CountLabel = value;
            }
        }

        internal virtual Button ContentPanel
        {
            get
            {
                return _ContentPanel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler clickHandler = ContentPanel_Click;
                if (_ContentPanel != null)
                {
                    _ContentPanel.Click -= clickHandler;
                }

                _ContentPanel = value;
                if (_ContentPanel != null)
                {
                    _ContentPanel.Click += clickHandler;
                }
            }
        }

        internal virtual Label SummaryLabel
        {
            get
            {
                return _SummaryLabel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SummaryLabel = value;
            }
        }

        internal virtual PictureBox ImagePictureBox
        {
            get
            {
                return _ImagePictureBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ImagePictureBox = value;
            }
        }

        internal virtual ComboBox ActiveCheckBox2
        {
            get
            {
                return _ActiveCheckBox2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ActiveCheckBox2 = value;
            }
        }

        internal virtual CheckBox ArchivedCheckBox
        {
            get
            {
                return _ArchivedCheckBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler checkedChangedHandler = ArchivedCheckBox_CheckedChanged;
                if (_ArchivedCheckBox != null)
                {
                    _ArchivedCheckBox.CheckedChanged -= checkedChangedHandler;
                }

                _ArchivedCheckBox = value;
                if (_ArchivedCheckBox != null)
                {
                    _ArchivedCheckBox.CheckedChanged += checkedChangedHandler;
                }
            }
        }

        internal virtual Button ButtonPanel2
        {
            get
            {
                return _ButtonPanel2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler clickHandler = ButtonPanel2_Click;
                if (_ButtonPanel2 != null)
                {
                    _ButtonPanel2.Click -= clickHandler;
                }

                _ButtonPanel2 = value;
                if (_ButtonPanel2 != null)
                {
                    _ButtonPanel2.Click += clickHandler;
                }
            }
        }

        internal virtual Button ApplyButton
        {
            get
            {
                return _ApplyButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler clickHandler = ApplyButton_Click;
                if (_ApplyButton != null)
                {
                    _ApplyButton.Click -= clickHandler;
                }

                _ApplyButton = value;
                if (_ApplyButton != null)
                {
                    _ApplyButton.Click += clickHandler;
                }
            }
        }

        internal virtual Button BackToListButton
        {
            get
            {
                return _BackToListButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler clickHandler = BackToListButton_Click;
                if (_BackToListButton != null)
                {
                    _BackToListButton.Click -= clickHandler;
                }

                _BackToListButton = value;
                if (_BackToListButton != null)
                {
                    _BackToListButton.Click += clickHandler;
                }
            }
        }
    }
}
