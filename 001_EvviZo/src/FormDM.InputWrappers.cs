using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using C1.Win.C1Command;
using C1.Win.C1FlexGrid;
using VFDDISP_ClassLibrary;

namespace EvviZo
{
    public partial class FormDM : System.Windows.Forms.Form
    {
        private CheckBox _CheckBoxPrimary;
        internal virtual CheckBox CheckBoxPrimary { get { return _CheckBoxPrimary; } [MethodImpl(MethodImplOptions.Synchronized)] set { _CheckBoxPrimary = value; } }
        private Label _ButtonPrimary;
        internal virtual Label ButtonPrimary { get { return _ButtonPrimary; } [MethodImpl(MethodImplOptions.Synchronized)] set { _ButtonPrimary = value; } }
        private Button _ButtonPrimary2;
        internal virtual Button ButtonPrimary2 { get { return _ButtonPrimary2; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(ButtonPrimary2_Click); if (_ButtonPrimary2 != null) { _ButtonPrimary2.Click -= __h; } _ButtonPrimary2 = value; if (_ButtonPrimary2 != null) { _ButtonPrimary2.Click += __h; } } }
        private Button _ButtonSecondary;
        internal virtual Button ButtonSecondary { get { return _ButtonSecondary; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(ButtonSecondary_Click); if (_ButtonSecondary != null) { _ButtonSecondary.Click -= __h; } _ButtonSecondary = value; if (_ButtonSecondary != null) { _ButtonSecondary.Click += __h; } } }
        private TextBox _ComboBoxThird;
        internal virtual TextBox ComboBoxThird { get { return _ComboBoxThird; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h0 = new EventHandler(ComboBoxThird_TextChanged); KeyPressEventHandler __h1 = new KeyPressEventHandler(ComboBoxThird_KeyPress);
                    EventHandler __h2 = new EventHandler(ComboBoxThird_Leave); EventHandler __h3 = new EventHandler(ComboBoxThird_Enter);
                    if (_ComboBoxThird != null) { _ComboBoxThird.TextChanged -= __h0; _ComboBoxThird.KeyPress -= __h1; _ComboBoxThird.Leave -= __h2; _ComboBoxThird.Enter -= __h3; } _ComboBoxThird = value; if (_ComboBoxThird != null) { _ComboBoxThird.TextChanged += __h0; _ComboBoxThird.KeyPress += __h1; _ComboBoxThird.Leave += __h2; _ComboBoxThird.Enter += __h3; } } }
        private TextBox _HistoryPanel;
        internal virtual TextBox HistoryPanel { get { return _HistoryPanel; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h0 = new EventHandler(HistoryPanel_TextChanged); KeyPressEventHandler __h1 = new KeyPressEventHandler(HistoryPanel_KeyPress);
                    EventHandler __h2 = new EventHandler(HistoryPanel_Leave); EventHandler __h3 = new EventHandler(HistoryPanel_Enter);
                    if (_HistoryPanel != null) { _HistoryPanel.TextChanged -= __h0; _HistoryPanel.KeyPress -= __h1; _HistoryPanel.Leave -= __h2; _HistoryPanel.Enter -= __h3; } _HistoryPanel = value; if (_HistoryPanel != null) { _HistoryPanel.TextChanged += __h0; _HistoryPanel.KeyPress += __h1; _HistoryPanel.Leave += __h2; _HistoryPanel.Enter += __h3; } } }
        private RadioButton _CheckBoxSixth2;
        internal virtual RadioButton CheckBoxSixth2 { get { return _CheckBoxSixth2; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(RBut40_CheckedChanged); if (_CheckBoxSixth2 != null) { _CheckBoxSixth2.CheckedChanged -= __h; } _CheckBoxSixth2 = value; if (_CheckBoxSixth2 != null) { _CheckBoxSixth2.CheckedChanged += __h; } } }
        private RadioButton _RadioButtonSecond;
        internal virtual RadioButton RadioButtonSecond { get { return _RadioButtonSecond; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(RBut50_CheckedChanged); if (_RadioButtonSecond != null) { _RadioButtonSecond.CheckedChanged -= __h; } _RadioButtonSecond = value; if (_RadioButtonSecond != null) { _RadioButtonSecond.CheckedChanged += __h; } } }
        private Label _ButtonSecondary2;
        internal virtual Label ButtonSecondary2 { get { return _ButtonSecondary2; } [MethodImpl(MethodImplOptions.Synchronized)] set { _ButtonSecondary2 = value; } }
        private RadioButton _CheckBoxEighth;
        internal virtual RadioButton CheckBoxEighth { get { return _CheckBoxEighth; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(RBut20_CheckedChanged); if (_CheckBoxEighth != null) { _CheckBoxEighth.CheckedChanged -= __h; } _CheckBoxEighth = value; if (_CheckBoxEighth != null) { _CheckBoxEighth.CheckedChanged += __h; } } }
        private Button _ButtonTertiary;
        internal virtual Button ButtonTertiary { get { return _ButtonTertiary; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(Button3_Click); if (_ButtonTertiary != null) { _ButtonTertiary.Click -= __h; } _ButtonTertiary = value; if (_ButtonTertiary != null) { _ButtonTertiary.Click += __h; } } }
        private RadioButton _RBut10;
        internal virtual RadioButton RBut10 { get { return _RBut10; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(RBut10_CheckedChanged); if (_RBut10 != null) { _RBut10.CheckedChanged -= __h; } _RBut10 = value; if (_RBut10 != null) { _RBut10.CheckedChanged += __h; } } }
        private Button _ButtonQuaternary;
        internal virtual Button ButtonQuaternary { get { return _ButtonQuaternary; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(Button23_Click); if (_ButtonQuaternary != null) { _ButtonQuaternary.Click -= __h; } _ButtonQuaternary = value; if (_ButtonQuaternary != null) { _ButtonQuaternary.Click += __h; } } }
        private TextBox _BillingPanel;
        internal virtual TextBox BillingPanel { get { return _BillingPanel; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h0 = new EventHandler(Text63_TextChanged); KeyPressEventHandler __h1 = new KeyPressEventHandler(Text63_KeyPress);
                    EventHandler __h2 = new EventHandler(Text63_Leave); EventHandler __h3 = new EventHandler(Text63_Enter);
                    if (_BillingPanel != null) { _BillingPanel.TextChanged -= __h0; _BillingPanel.KeyPress -= __h1; _BillingPanel.Leave -= __h2; _BillingPanel.Enter -= __h3; } _BillingPanel = value; if (_BillingPanel != null) { _BillingPanel.TextChanged += __h0; _BillingPanel.KeyPress += __h1; _BillingPanel.Leave += __h2; _BillingPanel.Enter += __h3; } } }
        private TextBox _CheckBoxOption;
        internal virtual TextBox CheckBoxOption { get { return _CheckBoxOption; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h0 = new EventHandler(Text61_TextChanged); KeyPressEventHandler __h1 = new KeyPressEventHandler(Text61_KeyPress);
                    EventHandler __h2 = new EventHandler(Text61_Leave); EventHandler __h3 = new EventHandler(Text61_Enter);
                    if (_CheckBoxOption != null) { _CheckBoxOption.TextChanged -= __h0; _CheckBoxOption.KeyPress -= __h1; _CheckBoxOption.Leave -= __h2; _CheckBoxOption.Enter -= __h3; } _CheckBoxOption = value; if (_CheckBoxOption != null) { _CheckBoxOption.TextChanged += __h0; _CheckBoxOption.KeyPress += __h1; _CheckBoxOption.Leave += __h2; _CheckBoxOption.Enter += __h3; } } }
        private RadioButton _CheckBoxSecond;
        internal virtual RadioButton CheckBoxSecond { get { return _CheckBoxSecond; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(RBut12_CheckedChanged); if (_CheckBoxSecond != null) { _CheckBoxSecond.CheckedChanged -= __h; } _CheckBoxSecond = value; if (_CheckBoxSecond != null) { _CheckBoxSecond.CheckedChanged += __h; } } }
        private RadioButton _CheckBoxThird;
        internal virtual RadioButton CheckBoxThird { get { return _CheckBoxThird; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(RBut52_CheckedChanged); if (_CheckBoxThird != null) { _CheckBoxThird.CheckedChanged -= __h; } _CheckBoxThird = value; if (_CheckBoxThird != null) { _CheckBoxThird.CheckedChanged += __h; } } }
        private RadioButton _RadioButtonSeventh;
        internal virtual RadioButton RadioButtonSeventh { get { return _RadioButtonSeventh; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(RBut22_CheckedChanged); if (_RadioButtonSeventh != null) { _RadioButtonSeventh.CheckedChanged -= __h; } _RadioButtonSeventh = value; if (_RadioButtonSeventh != null) { _RadioButtonSeventh.CheckedChanged += __h; } } }
        private ComboBox _ComboBoxFirst;
        internal virtual ComboBox ComboBoxFirst { get { return _ComboBoxFirst; } [MethodImpl(MethodImplOptions.Synchronized)] set { _ComboBoxFirst = value; } }
        private RadioButton _AddVisitButton;
        internal virtual RadioButton AddVisitButton { get { return _AddVisitButton; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(RBut60_CheckedChanged); if (_AddVisitButton != null) { _AddVisitButton.CheckedChanged -= __h; } _AddVisitButton = value; if (_AddVisitButton != null) { _AddVisitButton.CheckedChanged += __h; } } }
        private RadioButton _CheckBoxSixth;
        internal virtual RadioButton CheckBoxSixth { get { return _CheckBoxSixth; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(RBut70_CheckedChanged); if (_CheckBoxSixth != null) { _CheckBoxSixth.CheckedChanged -= __h; } _CheckBoxSixth = value; if (_CheckBoxSixth != null) { _CheckBoxSixth.CheckedChanged += __h; } } }
        private Label _ButtonThird;
        internal virtual Label ButtonThird { get { return _ButtonThird; } [MethodImpl(MethodImplOptions.Synchronized)] set { _ButtonThird = value; } }
        private RadioButton _BottomPanel;
        internal virtual RadioButton BottomPanel { get { return _BottomPanel; } [MethodImpl(MethodImplOptions.Synchronized)] set { _BottomPanel = value; } }
        private RadioButton _ActionsGroupBox;
        internal virtual RadioButton ActionsGroupBox { get { return _ActionsGroupBox; } [MethodImpl(MethodImplOptions.Synchronized)] set { _ActionsGroupBox = value; } }
        private RadioButton _RadioButtonTwelfth;
        internal virtual RadioButton RadioButtonTwelfth { get { return _RadioButtonTwelfth; } [MethodImpl(MethodImplOptions.Synchronized)] set { _RadioButtonTwelfth = value; } }
        private Panel _CheckBoxFifth;
        internal virtual Panel CheckBoxFifth { get { return _CheckBoxFifth; } [MethodImpl(MethodImplOptions.Synchronized)] set { _CheckBoxFifth = value; } }
        private CheckBox _CheckBoxOption2;
        internal virtual CheckBox CheckBoxOption2 { get { return _CheckBoxOption2; } [MethodImpl(MethodImplOptions.Synchronized)] set { _CheckBoxOption2 = value; } }
        private RadioButton _RadioButtonThirteenth;
        internal virtual RadioButton RadioButtonThirteenth { get { return _RadioButtonThirteenth; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(RadioButtonThirteenth_CheckedChanged); if (_RadioButtonThirteenth != null) { _RadioButtonThirteenth.CheckedChanged -= __h; } _RadioButtonThirteenth = value; if (_RadioButtonThirteenth != null) { _RadioButtonThirteenth.CheckedChanged += __h; } } }
        private Label _AltOptionRadio;
        internal virtual Label AltOptionRadio { get { return _AltOptionRadio; } [MethodImpl(MethodImplOptions.Synchronized)] set { _AltOptionRadio = value; } }
        private CheckBox _Check51;
        internal virtual CheckBox Check51 { get { return _Check51; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(Check51_CheckedChanged); if (_Check51 != null) { _Check51.CheckedChanged -= __h; } _Check51 = value; if (_Check51 != null) { _Check51.CheckedChanged += __h; } } }
        private CheckBox _CheckBoxFourth2;
        internal virtual CheckBox CheckBoxFourth2 { get { return _CheckBoxFourth2; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(Check21_CheckedChanged); if (_CheckBoxFourth2 != null) { _CheckBoxFourth2.CheckedChanged -= __h; } _CheckBoxFourth2 = value; if (_CheckBoxFourth2 != null) { _CheckBoxFourth2.CheckedChanged += __h; } } }
        private CheckBox _Check20;
        internal virtual CheckBox Check20 { get { return _Check20; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(Check20_CheckedChanged); if (_Check20 != null) { _Check20.CheckedChanged -= __h; } _Check20 = value; if (_Check20 != null) { _Check20.CheckedChanged += __h; } } }
        private CheckBox _Check40;
        internal virtual CheckBox Check40 { get { return _Check40; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(Check40_CheckedChanged); if (_Check40 != null) { _Check40.CheckedChanged -= __h; } _Check40 = value; if (_Check40 != null) { _Check40.CheckedChanged += __h; } } }
        private CheckBox _Check10;
        internal virtual CheckBox Check10 { get { return _Check10; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(Check10_CheckedChanged); if (_Check10 != null) { _Check10.CheckedChanged -= __h; } _Check10 = value; if (_Check10 != null) { _Check10.CheckedChanged += __h; } } }
        private C1DockingTab _DockingTabFirst;
        internal virtual C1DockingTab DockingTabFirst { get { return _DockingTabFirst; } [MethodImpl(MethodImplOptions.Synchronized)] set { _DockingTabFirst = value; } }
        private C1DockingTabPage _ComboBoxSeventh;
        internal virtual C1DockingTabPage ComboBoxSeventh { get { return _ComboBoxSeventh; } [MethodImpl(MethodImplOptions.Synchronized)] set { _ComboBoxSeventh = value; } }
        private C1DockingTabPage _ComboBoxEighth;
        internal virtual C1DockingTabPage ComboBoxEighth { get { return _ComboBoxEighth; } [MethodImpl(MethodImplOptions.Synchronized)] set { _ComboBoxEighth = value; } }
        private C1DockingTabPage _ComboBoxNinth;
        internal virtual C1DockingTabPage ComboBoxNinth { get { return _ComboBoxNinth; } [MethodImpl(MethodImplOptions.Synchronized)] set { _ComboBoxNinth = value; } }
        private Panel _PanelFirst;
        internal virtual Panel PanelFirst { get { return _PanelFirst; } [MethodImpl(MethodImplOptions.Synchronized)] set { _PanelFirst = value; } }
        private NumericUpDown _ExtraPanel;
        internal virtual NumericUpDown ExtraPanel { get { return _ExtraPanel; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(NUD10_ValueChanged); if (_ExtraPanel != null) { _ExtraPanel.ValueChanged -= __h; } _ExtraPanel = value; if (_ExtraPanel != null) { _ExtraPanel.ValueChanged += __h; } } }
        private Label _LabelFifth;
        internal virtual Label LabelFifth { get { return _LabelFifth; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LabelFifth = value; } }
        private Panel _PanelThird;
        internal virtual Panel PanelThird { get { return _PanelThird; } [MethodImpl(MethodImplOptions.Synchronized)] set { _PanelThird = value; } }
        private Panel _PanelSecond;
        internal virtual Panel PanelSecond { get { return _PanelSecond; } [MethodImpl(MethodImplOptions.Synchronized)] set { _PanelSecond = value; } }
        private Label _ButtonSixth;
        internal virtual Label ButtonSixth { get { return _ButtonSixth; } [MethodImpl(MethodImplOptions.Synchronized)] set { _ButtonSixth = value; } }
        private NumericUpDown _FemaleRadioButton;
        internal virtual NumericUpDown FemaleRadioButton { get { return _FemaleRadioButton; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(NUD50_ValueChanged); if (_FemaleRadioButton != null) { _FemaleRadioButton.ValueChanged -= __h; } _FemaleRadioButton = value; if (_FemaleRadioButton != null) { _FemaleRadioButton.ValueChanged += __h; } } }
        private Button _ButtonFifth2;
        internal virtual Button ButtonFifth2 { get { return _ButtonFifth2; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(Button11_Click); if (_ButtonFifth2 != null) { _ButtonFifth2.Click -= __h; } _ButtonFifth2 = value; if (_ButtonFifth2 != null) { _ButtonFifth2.Click += __h; } } }
        private Label _LabelFirst;
        internal virtual Label LabelFirst { get { return _LabelFirst; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LabelFirst = value; } }
        private GroupBox _GroupBoxFirst;
        internal virtual GroupBox GroupBoxFirst { get { return _GroupBoxFirst; } [MethodImpl(MethodImplOptions.Synchronized)] set { _GroupBoxFirst = value; } }
        private Panel _PanelFourth;
        internal virtual Panel PanelFourth { get { return _PanelFourth; } [MethodImpl(MethodImplOptions.Synchronized)] set { _PanelFourth = value; } }
        private TextBox _CheckBoxSecond2;
        internal virtual TextBox CheckBoxSecond2 { get { return _CheckBoxSecond2; } [MethodImpl(MethodImplOptions.Synchronized)] set { PreviewKeyDownEventHandler __h0 = new PreviewKeyDownEventHandler(Text31_PreviewKeyDown);
                    KeyEventHandler __h1 = new KeyEventHandler(Text31_KeyDown); EventHandler __h2 = new EventHandler(Text31_TextChanged);
                    EventHandler __h3 = new EventHandler(Text31_Leave); EventHandler __h4 = new EventHandler(Text31_Enter);
                    if (_CheckBoxSecond2 != null) { _CheckBoxSecond2.PreviewKeyDown -= __h0; _CheckBoxSecond2.KeyDown -= __h1; _CheckBoxSecond2.TextChanged -= __h2; _CheckBoxSecond2.Leave -= __h3; _CheckBoxSecond2.Enter -= __h4; } _CheckBoxSecond2 = value;
                    if (_CheckBoxSecond2 != null) { _CheckBoxSecond2.PreviewKeyDown += __h0; _CheckBoxSecond2.KeyDown += __h1; _CheckBoxSecond2.TextChanged += __h2; _CheckBoxSecond2.Leave += __h3; _CheckBoxSecond2.Enter += __h4; } } }
        private Button _ButtonSixth2;
        internal virtual Button ButtonSixth2 { get { return _ButtonSixth2; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(Button2_Click); if (_ButtonSixth2 != null) { _ButtonSixth2.Click -= __h; } _ButtonSixth2 = value; if (_ButtonSixth2 != null) { _ButtonSixth2.Click += __h; } } }
        private Panel _PanelFifth;
        internal virtual Panel PanelFifth { get { return _PanelFifth; } [MethodImpl(MethodImplOptions.Synchronized)] set { _PanelFifth = value; } }
        private ComboBox _AgeLabel2;
        internal virtual ComboBox AgeLabel2 { get { return _AgeLabel2; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(Control32_SelectedIndexChanged); if (_AgeLabel2 != null) { _AgeLabel2.SelectedIndexChanged -= __h; } _AgeLabel2 = value; if (_AgeLabel2 != null) { _AgeLabel2.SelectedIndexChanged += __h; } } }
        private TextBox _BalanceLabel;
        internal virtual TextBox BalanceLabel { get { return _BalanceLabel; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h0 = new EventHandler(Text11_TextChanged); EventHandler __h1 = new EventHandler(Text11_Leave); EventHandler __h2 = new EventHandler(Text11_Enter);
                    if (_BalanceLabel != null) { _BalanceLabel.TextChanged -= __h0; _BalanceLabel.Leave -= __h1; _BalanceLabel.Enter -= __h2; } _BalanceLabel = value; if (_BalanceLabel != null) { _BalanceLabel.TextChanged += __h0; _BalanceLabel.Leave += __h1; _BalanceLabel.Enter += __h2; } } }
        private Label _LabelSecond;
        internal virtual Label LabelSecond { get { return _LabelSecond; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LabelSecond = value; } }
        private CheckBox _Check11;
        internal virtual CheckBox Check11 { get { return _Check11; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(Check11_CheckedChanged); if (_Check11 != null) { _Check11.CheckedChanged -= __h; } _Check11 = value; if (_Check11 != null) { _Check11.CheckedChanged += __h; } } }
        private Panel _PanelSixth;
        internal virtual Panel PanelSixth { get { return _PanelSixth; } [MethodImpl(MethodImplOptions.Synchronized)] set { _PanelSixth = value; } }
        private ComboBox _ComboBoxSecond;
        internal virtual ComboBox ComboBoxSecond { get { return _ComboBoxSecond; } [MethodImpl(MethodImplOptions.Synchronized)] set { _ComboBoxSecond = value; } }
        private CheckBox _CheckBoxNinth;
        internal virtual CheckBox CheckBoxNinth { get { return _CheckBoxNinth; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(checkBox62_CheckedChanged); if (_CheckBoxNinth != null) { _CheckBoxNinth.CheckedChanged -= __h; } _CheckBoxNinth = value; if (_CheckBoxNinth != null) { _CheckBoxNinth.CheckedChanged += __h; } } }
        private Panel _PanelEighth;
        internal virtual Panel PanelEighth { get { return _PanelEighth; } [MethodImpl(MethodImplOptions.Synchronized)] set { _PanelEighth = value; } }
        private C1DockingTab _BreedComboBox;
        internal virtual C1DockingTab BreedComboBox { get { return _BreedComboBox; } [MethodImpl(MethodImplOptions.Synchronized)] set { _BreedComboBox = value; } }
        private C1DockingTabPage _DockingTabPageFourth;
        internal virtual C1DockingTabPage DockingTabPageFourth { get { return _DockingTabPageFourth; } [MethodImpl(MethodImplOptions.Synchronized)] set { _DockingTabPageFourth = value; } }
        private C1DockingTabPage _DockingTabPageFifth;
        internal virtual C1DockingTabPage DockingTabPageFifth { get { return _DockingTabPageFifth; } [MethodImpl(MethodImplOptions.Synchronized)] set { _DockingTabPageFifth = value; } }
        private Label _LabelThird;
        internal virtual Label LabelThird { get { return _LabelThird; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LabelThird = value; } }
        private RadioButton _RadioButtonFirst;
        internal virtual RadioButton RadioButtonFirst { get { return _RadioButtonFirst; } [MethodImpl(MethodImplOptions.Synchronized)] set { _RadioButtonFirst = value; } }
        private Label _LabelFourth;
        internal virtual Label LabelFourth { get { return _LabelFourth; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LabelFourth = value; } }
        private RadioButton _RBut32;
        internal virtual RadioButton RBut32 { get { return _RBut32; } [MethodImpl(MethodImplOptions.Synchronized)] set { EventHandler __h = new EventHandler(RBut32_CheckedChanged); if (_RBut32 != null) { _RBut32.CheckedChanged -= __h; } _RBut32 = value; if (_RBut32 != null) { _RBut32.CheckedChanged += __h; } } }
        private TextBox _CheckBoxFourth;
        internal virtual TextBox CheckBoxFourth { get { return _CheckBoxFourth; } [MethodImpl(MethodImplOptions.Synchronized)] set { KeyEventHandler __h0 = new KeyEventHandler(Text64_KeyDown); EventHandler __h1 = new EventHandler(Text64_Leave);
                    if (_CheckBoxFourth != null) { _CheckBoxFourth.KeyDown -= __h0; _CheckBoxFourth.Leave -= __h1; } _CheckBoxFourth = value; if (_CheckBoxFourth != null) { _CheckBoxFourth.KeyDown += __h0; _CheckBoxFourth.Leave += __h1; } } }
    }
}
