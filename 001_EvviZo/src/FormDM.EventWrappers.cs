namespace EvviZo {
    public partial class FormDM : global::System.Windows.Forms.Form {
        internal virtual global::System.Windows.Forms.RadioButton ButtonThird {
            get {
                return _ButtonThird;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.ButtonThird_CheckedChanged);
                if (_ButtonThird != null) {
                    _ButtonThird.CheckedChanged -= handler;
                }
                _ButtonThird = value;
                if (_ButtonThird != null) {
                    _ButtonThird.CheckedChanged += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.TextBox CheckBoxFifth {
            get {
                return _CheckBoxFifth;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.CheckBoxFifth_Leave);
                if (_CheckBoxFifth != null) {
                    _CheckBoxFifth.Leave -= handler;
                }
                _CheckBoxFifth = value;
                if (_CheckBoxFifth != null) {
                    _CheckBoxFifth.Leave += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.TextBox CheckBoxSixth2 {
            get {
                return _CheckBoxSixth2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.CheckBoxSixth2_Leave);
                if (_CheckBoxSixth2 != null) {
                    _CheckBoxSixth2.Leave -= handler;
                }
                _CheckBoxSixth2 = value;
                if (_CheckBoxSixth2 != null) {
                    _CheckBoxSixth2.Leave += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Label TitleLabel {
            get {
                return _TitleLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _TitleLabel = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label ButtonSixth2 {
            get {
                return _ButtonSixth2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ButtonSixth2 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label CheckBoxActive {
            get {
                return _CheckBoxActive;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _CheckBoxActive = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label CaptionLabel {
            get {
                return _CaptionLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _CaptionLabel = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label FirstCheck {
            get {
                return _FirstCheck;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _FirstCheck = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label FooterLabel {
            get {
                return _FooterLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _FooterLabel = value;
            }
        }
        internal virtual global::System.Windows.Forms.RadioButton AltOptionRadio {
            get {
                return _AltOptionRadio;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _AltOptionRadio = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label RadioOptionSixth {
            get {
                return _RadioOptionSixth;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _RadioOptionSixth = value;
            }
        }
        internal virtual global::System.Windows.Forms.RadioButton ThirdOptionRadio {
            get {
                return _ThirdOptionRadio;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.ThirdOptionRadio_CheckedChanged);
                if (_ThirdOptionRadio != null) {
                    _ThirdOptionRadio.CheckedChanged -= handler;
                }
                _ThirdOptionRadio = value;
                if (_ThirdOptionRadio != null) {
                    _ThirdOptionRadio.CheckedChanged += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.ComboBox HistoryComboBox {
            get {
                return _HistoryComboBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.Windows.Forms.KeyPressEventHandler handler = new global::System.Windows.Forms.KeyPressEventHandler(this.HistoryComboBox_KeyPress);
                if (_HistoryComboBox != null) {
                    _HistoryComboBox.KeyPress -= handler;
                }
                _HistoryComboBox = value;
                if (_HistoryComboBox != null) {
                    _HistoryComboBox.KeyPress += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.ComboBox BillingComboBox {
            get {
                return _BillingComboBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.Windows.Forms.KeyPressEventHandler handler = new global::System.Windows.Forms.KeyPressEventHandler(this.BillingComboBox_KeyPress);
                if (_BillingComboBox != null) {
                    _BillingComboBox.KeyPress -= handler;
                }
                _BillingComboBox = value;
                if (_BillingComboBox != null) {
                    _BillingComboBox.KeyPress += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.GroupBox PrimaryGroupBox {
            get {
                return _PrimaryGroupBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _PrimaryGroupBox = value;
            }
        }
        internal virtual global::System.Windows.Forms.Panel AddVisitButton {
            get {
                return _AddVisitButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _AddVisitButton = value;
            }
        }
        internal virtual global::System.Windows.Forms.Panel CheckBoxSixth {
            get {
                return _CheckBoxSixth;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _CheckBoxSixth = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label CancelLabel {
            get {
                return _CancelLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _CancelLabel = value;
            }
        }
        internal virtual global::System.Windows.Forms.CheckBox FirstCheckBox {
            get {
                return _FirstCheckBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.FirstCheckBox_CheckedChanged);
                if (_FirstCheckBox != null) {
                    _FirstCheckBox.CheckedChanged -= handler;
                }
                _FirstCheckBox = value;
                if (_FirstCheckBox != null) {
                    _FirstCheckBox.CheckedChanged += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.CheckBox ButtonPrimary {
            get {
                return _ButtonPrimary;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.ButtonPrimary_CheckedChanged);
                if (_ButtonPrimary != null) {
                    _ButtonPrimary.CheckedChanged -= handler;
                }
                _ButtonPrimary = value;
                if (_ButtonPrimary != null) {
                    _ButtonPrimary.CheckedChanged += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.CheckBox ButtonSecondary2 {
            get {
                return _ButtonSecondary2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.ButtonSecondary2_CheckedChanged);
                if (_ButtonSecondary2 != null) {
                    _ButtonSecondary2.CheckedChanged -= handler;
                }
                _ButtonSecondary2 = value;
                if (_ButtonSecondary2 != null) {
                    _ButtonSecondary2.CheckedChanged += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.CheckBox ThirdCheckBox {
            get {
                return _ThirdCheckBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.ThirdCheckBox_CheckedChanged);
                if (_ThirdCheckBox != null) {
                    _ThirdCheckBox.CheckedChanged -= handler;
                }
                _ThirdCheckBox = value;
                if (_ThirdCheckBox != null) {
                    _ThirdCheckBox.CheckedChanged += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Panel BottomPanel {
            get {
                return _BottomPanel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _BottomPanel = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label DescriptionLabel {
            get {
                return _DescriptionLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _DescriptionLabel = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label CodeLabel {
            get {
                return _CodeLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _CodeLabel = value;
            }
        }
        internal virtual global::System.Windows.Forms.Button ActiveButton {
            get {
                return _ActiveButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.ActiveButton_Click);
                if (_ActiveButton != null) {
                    _ActiveButton.Click -= handler;
                }
                _ActiveButton = value;
                if (_ActiveButton != null) {
                    _ActiveButton.Click += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Button CaptionButton {
            get {
                return _CaptionButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.CaptionButton_Click);
                if (_CaptionButton != null) {
                    _CaptionButton.Click -= handler;
                }
                _CaptionButton = value;
                if (_CaptionButton != null) {
                    _CaptionButton.Click += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Panel ActionsPanel {
            get {
                return _ActionsPanel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ActionsPanel = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label HeaderLabel {
            get {
                return _HeaderLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _HeaderLabel = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label ApplyLabel {
            get {
                return _ApplyLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ApplyLabel = value;
            }
        }
        internal virtual global::System.Windows.Forms.Button FirstButton {
            get {
                return _FirstButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.FirstButton_Click);
                if (_FirstButton != null) {
                    _FirstButton.Click -= handler;
                }
                _FirstButton = value;
                if (_FirstButton != null) {
                    _FirstButton.Click += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Button FooterButton {
            get {
                return _FooterButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.FooterButton_Click);
                if (_FooterButton != null) {
                    _FooterButton.Click -= handler;
                }
                _FooterButton = value;
                if (_FooterButton != null) {
                    _FooterButton.Click += handler;
                }
            }
        }
        internal virtual global::C1.Win.C1Command.C1DockingTab ActiveCheckBox {
            get {
                return _ActiveCheckBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ActiveCheckBox = value;
            }
        }
        internal virtual global::C1.Win.C1Command.C1DockingTabPage ComboBoxThird {
            get {
                return _ComboBoxThird;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ComboBoxThird = value;
            }
        }
        internal virtual global::C1.Win.C1Command.C1DockingTabPage HistoryPanel {
            get {
                return _HistoryPanel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _HistoryPanel = value;
            }
        }
        internal virtual global::C1.Win.C1Command.C1DockingTabPage BillingPanel {
            get {
                return _BillingPanel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _BillingPanel = value;
            }
        }
        internal virtual global::System.Windows.Forms.Panel ToolbarPanel {
            get {
                return _ToolbarPanel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ToolbarPanel = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label BottomPanel2 {
            get {
                return _BottomPanel2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _BottomPanel2 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label ButtonConfirm {
            get {
                return _ButtonConfirm;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ButtonConfirm = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label ActiveCheck {
            get {
                return _ActiveCheck;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ActiveCheck = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label CounterLabel {
            get {
                return _CounterLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _CounterLabel = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label CancelButton3 {
            get {
                return _CancelButton3;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _CancelButton3 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label ConfirmButton {
            get {
                return _ConfirmButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ConfirmButton = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label AgeLabel3 {
            get {
                return _AgeLabel3;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _AgeLabel3 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label PrintButton {
            get {
                return _PrintButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _PrintButton = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label BreedLabel3 {
            get {
                return _BreedLabel3;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _BreedLabel3 = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label PreviewButton {
            get {
                return _PreviewButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _PreviewButton = value;
            }
        }
        internal virtual global::System.Windows.Forms.PictureBox ExtraPictureBox {
            get {
                return _ExtraPictureBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ExtraPictureBox = value;
            }
        }
        internal virtual global::System.Windows.Forms.ComboBox CheckBoxOption {
            get {
                return _CheckBoxOption;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.CheckBoxOption_SelectedIndexChanged);
                if (_CheckBoxOption != null) {
                    _CheckBoxOption.SelectedIndexChanged -= handler;
                }
                _CheckBoxOption = value;
                if (_CheckBoxOption != null) {
                    _CheckBoxOption.SelectedIndexChanged += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.RadioButton ButtonSixth {
            get {
                return _ButtonSixth;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.ButtonSixth_CheckedChanged);
                if (_ButtonSixth != null) {
                    _ButtonSixth.CheckedChanged -= handler;
                }
                _ButtonSixth = value;
                if (_ButtonSixth != null) {
                    _ButtonSixth.CheckedChanged += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.RadioButton ButtonPrimary2 {
            get {
                return _ButtonPrimary2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.ButtonPrimary2_CheckedChanged);
                if (_ButtonPrimary2 != null) {
                    _ButtonPrimary2.CheckedChanged -= handler;
                }
                _ButtonPrimary2 = value;
                if (_ButtonPrimary2 != null) {
                    _ButtonPrimary2.CheckedChanged += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.TextBox NotesBox {
            get {
                return _NotesBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.Windows.Forms.KeyPressEventHandler keyPressHandler = new global::System.Windows.Forms.KeyPressEventHandler(this.NotesBox_KeyPress);
                global::System.EventHandler leaveHandler = new global::System.EventHandler(this.NotesBox_Leave);
                global::System.EventHandler enterHandler = new global::System.EventHandler(this.NotesBox_Enter);
                if (_NotesBox != null) {
                    _NotesBox.KeyPress -= keyPressHandler;
                    _NotesBox.Leave -= leaveHandler;
                    _NotesBox.Enter -= enterHandler;
                }
                _NotesBox = value;
                if (_NotesBox != null) {
                    _NotesBox.KeyPress += keyPressHandler;
                    _NotesBox.Leave += leaveHandler;
                    _NotesBox.Enter += enterHandler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.TextBox CheckBoxEighth {
            get {
                return _CheckBoxEighth;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.Windows.Forms.KeyPressEventHandler keyPressHandler = new global::System.Windows.Forms.KeyPressEventHandler(this.CheckBoxEighth_KeyPress);
                global::System.EventHandler leaveHandler = new global::System.EventHandler(this.CheckBoxEighth_Leave);
                global::System.EventHandler enterHandler = new global::System.EventHandler(this.CheckBoxEighth_Enter);
                if (_CheckBoxEighth != null) {
                    _CheckBoxEighth.KeyPress -= keyPressHandler;
                    _CheckBoxEighth.Leave -= leaveHandler;
                    _CheckBoxEighth.Enter -= enterHandler;
                }
                _CheckBoxEighth = value;
                if (_CheckBoxEighth != null) {
                    _CheckBoxEighth.KeyPress += keyPressHandler;
                    _CheckBoxEighth.Leave += leaveHandler;
                    _CheckBoxEighth.Enter += enterHandler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Label CloseButton {
            get {
                return _CloseButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _CloseButton = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label WarningLabel {
            get {
                return _WarningLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _WarningLabel = value;
            }
        }
        internal virtual global::System.Windows.Forms.RadioButton ButtonSecondary {
            get {
                return _ButtonSecondary;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.ButtonSecondary_CheckedChanged);
                if (_ButtonSecondary != null) {
                    _ButtonSecondary.CheckedChanged -= handler;
                }
                _ButtonSecondary = value;
                if (_ButtonSecondary != null) {
                    _ButtonSecondary.CheckedChanged += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.RadioButton ButtonTertiary {
            get {
                return _ButtonTertiary;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ButtonTertiary = value;
            }
        }
        internal virtual global::System.Windows.Forms.CheckBox AltOptionCheckBox {
            get {
                return _AltOptionCheckBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.AltOptionCheckBox_CheckedChanged);
                if (_AltOptionCheckBox != null) {
                    _AltOptionCheckBox.CheckedChanged -= handler;
                }
                _AltOptionCheckBox = value;
                if (_AltOptionCheckBox != null) {
                    _AltOptionCheckBox.CheckedChanged += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.CheckBox ActiveCheckBox2 {
            get {
                return _ActiveCheckBox2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ActiveCheckBox2 = value;
            }
        }
        internal virtual global::System.Windows.Forms.CheckBox SixthCheckBox {
            get {
                return _SixthCheckBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _SixthCheckBox = value;
            }
        }
        internal virtual global::System.Windows.Forms.CheckBox PrimaryCheckBox {
            get {
                return _PrimaryCheckBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _PrimaryCheckBox = value;
            }
        }
        internal virtual global::System.Windows.Forms.RadioButton ButtonQuaternary {
            get {
                return _ButtonQuaternary;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.ButtonQuaternary_CheckedChanged);
                if (_ButtonQuaternary != null) {
                    _ButtonQuaternary.CheckedChanged -= handler;
                }
                _ButtonQuaternary = value;
                if (_ButtonQuaternary != null) {
                    _ButtonQuaternary.CheckedChanged += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.RadioButton ReferralRadio {
            get {
                return _ReferralRadio;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.ReferralRadio_CheckedChanged);
                if (_ReferralRadio != null) {
                    _ReferralRadio.CheckedChanged -= handler;
                }
                _ReferralRadio = value;
                if (_ReferralRadio != null) {
                    _ReferralRadio.CheckedChanged += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Label SummaryLabel {
            get {
                return _SummaryLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _SummaryLabel = value;
            }
        }
        internal virtual global::System.Windows.Forms.GroupBox AddVisitGroupBox {
            get {
                return _AddVisitGroupBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _AddVisitGroupBox = value;
            }
        }
        internal virtual global::System.Windows.Forms.Button SixthOptionButton {
            get {
                return _SixthOptionButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.SixthOptionButton_Click);
                if (_SixthOptionButton != null) {
                    _SixthOptionButton.Click -= handler;
                }
                _SixthOptionButton = value;
                if (_SixthOptionButton != null) {
                    _SixthOptionButton.Click += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Button CancelButton {
            get {
                return _CancelButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.CancelButton_Click);
                if (_CancelButton != null) {
                    _CancelButton.Click -= handler;
                }
                _CancelButton = value;
                if (_CancelButton != null) {
                    _CancelButton.Click += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Button DescriptionButton {
            get {
                return _DescriptionButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.DescriptionButton_Click);
                if (_DescriptionButton != null) {
                    _DescriptionButton.Click -= handler;
                }
                _DescriptionButton = value;
                if (_DescriptionButton != null) {
                    _DescriptionButton.Click += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Button CodeButton {
            get {
                return _CodeButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.CodeButton_Click);
                if (_CodeButton != null) {
                    _CodeButton.Click -= handler;
                }
                _CodeButton = value;
                if (_CodeButton != null) {
                    _CodeButton.Click += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Button ExportButton {
            get {
                return _ExportButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.ExportButton_Click);
                if (_ExportButton != null) {
                    _ExportButton.Click -= handler;
                }
                _ExportButton = value;
                if (_ExportButton != null) {
                    _ExportButton.Click += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.GroupBox SixthGroupBox {
            get {
                return _SixthGroupBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _SixthGroupBox = value;
            }
        }
        internal virtual global::System.Windows.Forms.GroupBox BottomGroupBox {
            get {
                return _BottomGroupBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _BottomGroupBox = value;
            }
        }
        internal virtual global::System.Windows.Forms.Button ApplyButton {
            get {
                return _ApplyButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.ApplyButton_Click);
                if (_ApplyButton != null) {
                    _ApplyButton.Click -= handler;
                }
                _ApplyButton = value;
                if (_ApplyButton != null) {
                    _ApplyButton.Click += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Button BottomButton {
            get {
                return _BottomButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler handler = new global::System.EventHandler(this.BottomButton_Click);
                if (_BottomButton != null) {
                    _BottomButton.Click -= handler;
                }
                _BottomButton = value;
                if (_BottomButton != null) {
                    _BottomButton.Click += handler;
                }
            }
        }
        internal virtual global::System.Windows.Forms.Label ClockLabel {
            get {
                return _ClockLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ClockLabel = value;
            }
        }
        internal virtual global::System.Windows.Forms.GroupBox ActionsGroupBox {
            get {
                return _ActionsGroupBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ActionsGroupBox = value;
            }
        }
        internal virtual global::EvviZo.PanelEx ExtraPanel {
            get {
                return _ExtraPanel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ExtraPanel = value;
            }
        }
        internal virtual global::System.Windows.Forms.Label ReferenceLabel {
            get {
                return _ReferenceLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ReferenceLabel = value;
            }
        }
        internal virtual global::System.Windows.Forms.GroupBox SummaryGroupBox {
            get {
                return _SummaryGroupBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _SummaryGroupBox = value;
            }
        }
    }
}
