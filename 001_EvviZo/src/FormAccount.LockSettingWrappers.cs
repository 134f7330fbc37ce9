/*
 * Keeps each form control that raises handled events attached to its handler methods whenever the
 * control reference is replaced. Controls with handled events live in private backing fields. Each
 * is exposed through a property whose setter does three things in order: it detaches the handlers
 * from the current control, stores the new value, then attaches the same handlers to the new
 * control. Controls with no handled events are plain auto-properties that only hold a reference.
 * Wiring happens only inside these setters, so a control must be assigned through its property,
 * not its field, for its handlers to move with it.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;
namespace EvviZo
{
    public partial class FormAccount : System.Windows.Forms.Form
    {
        /// <summary>
        /// Backing fields for the controls whose events are handled. Each field is read and written
        /// only by its matching property and stays null until that property is first assigned.
        /// Writing one of these fields directly swaps the control but leaves the handlers on the
        /// old one and none on the new one.
        /// </summary>
        private System.Windows.Forms.RadioButton _ChoiceRadio01;
        private System.Windows.Forms.RadioButton _ChoiceRadio02;
        private System.Windows.Forms.Button _Button_Lock_Cancel;
        private System.Windows.Forms.Button _ActionButton02;
        private System.Windows.Forms.TextBox _TextBox_UserName;
        private System.Windows.Forms.Button _ActionButton03;
        private System.Windows.Forms.TextBox _TextBox_Pass;
        private C1.Win.C1Command.C1DockingTab _C1DockingTab1;
        private System.Windows.Forms.RadioButton _RadioButton_When_No_OLD_SampleTime;
        private System.Windows.Forms.RadioButton _ChoiceRadio04;
        private System.Windows.Forms.TextBox _TextBox_Name;
        private System.Windows.Forms.TextBox _TextBox_KanaSei;
        private System.Windows.Forms.Button _ActionButton04;
        private System.Windows.Forms.RadioButton _RadioButton_enableNoshij;
        private System.Windows.Forms.Button _ActionButton05;
        private System.Windows.Forms.Button _ActionButton06;
        private System.Windows.Forms.RadioButton _RadioButton_Sales3000;
        private System.Windows.Forms.RadioButton _ChoiceRadio07;
        private System.Windows.Forms.Button _ActionButton07;
        private System.Windows.Forms.RadioButton _RadioButton_enabledeffreereport;
        private System.Windows.Forms.Button _ActionButton08;
        private System.Windows.Forms.Button _ActionButton09;
        private System.Windows.Forms.TextBox _TextBox_KanyuuEigyoOperator;
        private System.Windows.Forms.TextBox _TextBox_KanyuuSaisuuTax;

        /// <summary>
        /// Auto-properties like these store the control and wire nothing. Handling an event from
        /// one of them would need the backing-field setter pattern used by the properties below.
        /// </summary>
        internal virtual System.Windows.Forms.Label FormLabel01 { get; set; }
        internal virtual System.Windows.Forms.Panel Panel7 { get; set; }
        /// <summary>
        /// The properties are virtual, so a derived form that overrides a setter takes over the
        /// event wiring for that control. Trace of the setter: assigning radio A and then radio B
        /// leaves ChoiceRadio01_CheckedChanged on B only. Assigning A twice leaves a single
        /// subscription on A, because the removal runs before the add. Assigning null detaches from
        /// A and attaches nothing.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton ChoiceRadio01
        {
            get { return _ChoiceRadio01; }
            set
            {
                // This guard skips the detach on the first assignment, when the field is still
                // null and there is no earlier control to unhook.
                if (_ChoiceRadio01 != null)
                {
                    _ChoiceRadio01.CheckedChanged -= ChoiceRadio01_CheckedChanged;
                }
                // The field is overwritten only after the detach, because once it is replaced the
                // old control can no longer be reached to remove its handler.
                _ChoiceRadio01 = value;
                // A null value leaves the property empty with no handler attached. The getter then
                // returns null until a control is assigned again.
                if (_ChoiceRadio01 != null)
                {
                    _ChoiceRadio01.CheckedChanged += ChoiceRadio01_CheckedChanged;
                }
            }
        }
        /// <summary>
        /// Uses the same detach, store and attach order for ChoiceRadio02_CheckedChanged.
        /// CheckedChanged fires both when this button becomes checked and when another button in
        /// its group unchecks it, so the handler sees both transitions.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton ChoiceRadio02
        {
            get { return _ChoiceRadio02; }
            set
            {
                if (_ChoiceRadio02 != null)
                {
                    _ChoiceRadio02.CheckedChanged -= ChoiceRadio02_CheckedChanged;
                }
                _ChoiceRadio02 = value;
                if (_ChoiceRadio02 != null)
                {
                    _ChoiceRadio02.CheckedChanged += ChoiceRadio02_CheckedChanged;
                }
            }
        }
        internal virtual System.Windows.Forms.Panel FormPanel02 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel02 { get; set; }
        internal virtual System.Windows.Forms.Panel Panel8 { get; set; }
        internal virtual System.Windows.Forms.Panel Panel10 { get; set; }
        internal virtual System.Windows.Forms.Panel Panel9 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel03 { get; set; }
        internal virtual System.Windows.Forms.Panel Panel11 { get; set; }
        /// <summary>
        /// Routes Click to Button_Lock_Cancel_Click. After a reassignment, clicks on the replaced
        /// button no longer reach the handler.
        /// </summary>
        internal virtual System.Windows.Forms.Button Button_Lock_Cancel
        {
            get { return _Button_Lock_Cancel; }
            set
            {
                if (_Button_Lock_Cancel != null)
                {
                    _Button_Lock_Cancel.Click -= Button_Lock_Cancel_Click;
                }
                _Button_Lock_Cancel = value;
                if (_Button_Lock_Cancel != null)
                {
                    _Button_Lock_Cancel.Click += Button_Lock_Cancel_Click;
                }
            }
        }
        /// <summary>
        /// Follows the same Click wiring pattern, bound to ActionButton02_Click.
        /// </summary>
        internal virtual System.Windows.Forms.Button ActionButton02
        {
            get { return _ActionButton02; }
            set
            {
                if (_ActionButton02 != null)
                {
                    _ActionButton02.Click -= ActionButton02_Click;
                }
                _ActionButton02 = value;
                if (_ActionButton02 != null)
                {
                    _ActionButton02.Click += ActionButton02_Click;
                }
            }
        }
        internal virtual System.Windows.Forms.Label FormLabel04 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel05 { get; set; }
        /// <summary>
        /// The setter removes the three subscriptions together and adds them together. A swap
        /// therefore moves TextChanged, Enter and KeyDown as a set rather than leaving a partial
        /// mix on either control.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox TextBox_UserName
        {
            get { return _TextBox_UserName; }
            set
            {
                if (_TextBox_UserName != null)
                {
                    // Removal order among these three lines does not matter, since each line
                    // targets a different event.
                    _TextBox_UserName.TextChanged -= TextBox_UserName_TextChanged;
                    _TextBox_UserName.Enter -= TextBox_UserName_Enter;
                    _TextBox_UserName.KeyDown -= TextBox_UserName_KeyDown;
                }
                _TextBox_UserName = value;
                if (_TextBox_UserName != null)
                {
                    _TextBox_UserName.TextChanged += TextBox_UserName_TextChanged;
                    _TextBox_UserName.Enter += TextBox_UserName_Enter;
                    _TextBox_UserName.KeyDown += TextBox_UserName_KeyDown;
                }
            }
        }
        internal virtual System.Windows.Forms.Label FormLabel06 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel07 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel08 { get; set; }
        /// <summary>
        /// Binds Click to ActionButton03_Click using the same detach-before-store sequence.
        /// </summary>
        internal virtual System.Windows.Forms.Button ActionButton03
        {
            get { return _ActionButton03; }
            set
            {
                if (_ActionButton03 != null)
                {
                    _ActionButton03.Click -= ActionButton03_Click;
                }
                _ActionButton03 = value;
                if (_ActionButton03 != null)
                {
                    _ActionButton03.Click += ActionButton03_Click;
                }
            }
        }
        /// <summary>
        /// Uses KeyPress, which reports typed characters, whereas TextBox_UserName uses KeyDown,
        /// which reports key codes. Leave and Enter bracket each focus visit to the box.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox TextBox_Pass
        {
            get { return _TextBox_Pass; }
            set
            {
                if (_TextBox_Pass != null)
                {
                    _TextBox_Pass.KeyPress -= TextBox_Pass_KeyPress;
                    _TextBox_Pass.Leave -= TextBox_Pass_Leave;
                    _TextBox_Pass.Enter -= TextBox_Pass_Enter;
                }
                _TextBox_Pass = value;
                if (_TextBox_Pass != null)
                {
                    _TextBox_Pass.KeyPress += TextBox_Pass_KeyPress;
                    _TextBox_Pass.Leave += TextBox_Pass_Leave;
                    _TextBox_Pass.Enter += TextBox_Pass_Enter;
                }
            }
        }
        internal virtual System.Windows.Forms.Label FormLabel09 { get; set; }
        /// <summary>
        /// The (object) casts make the null tests plain reference comparisons, so any equality
        /// operator defined on the docking tab type is not called.
        /// </summary>
        internal virtual C1.Win.C1Command.C1DockingTab C1DockingTab1
        {
            get { return _C1DockingTab1; }
            set
            {
                if ((object)_C1DockingTab1 != null)
                {
                    // Both tab events are detached before the field changes. Otherwise the old tab
                    // would keep calling the Changing and Changed handlers after it was replaced.
                    _C1DockingTab1.SelectedIndexChanging -= C1DockingTab1_SelectedIndexChanging;
                    _C1DockingTab1.SelectedIndexChanged -= C1DockingTab1_SelectedIndexChanged;
                }
                _C1DockingTab1 = value;
                if ((object)_C1DockingTab1 != null)
                {
                    // SelectedIndexChanging is raised before the selected tab changes and
                    // SelectedIndexChanged after it, so the two handlers see each switch from both
                    // sides.
                    _C1DockingTab1.SelectedIndexChanging += C1DockingTab1_SelectedIndexChanging;
                    _C1DockingTab1.SelectedIndexChanged += C1DockingTab1_SelectedIndexChanged;
                }
            }
        }
        /// <summary>
        /// The tab pages wire no handlers of their own. Page switches reach this class only through
        /// the two docking tab events above.
        /// </summary>
        internal virtual C1.Win.C1Command.C1DockingTabPage ControlDsp { get; set; }
        internal virtual C1.Win.C1Command.C1DockingTabPage ControlKengen { get; set; }
        internal virtual C1.Win.C1Command.C1DockingTabPage TabPage03 { get; set; }
        internal virtual C1.Win.C1Command.C1DockingTabPage ControlReceptionist { get; set; }
        internal virtual System.Windows.Forms.Panel FormPanel07 { get; set; }
        /// <summary>
        /// Same CheckedChanged wiring, bound to RadioButton_When_No_OLD_SampleTime_CheckedChanged.
        /// The handler is raised on both check and uncheck.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton RadioButton_When_No_OLD_SampleTime
        {
            get { return _RadioButton_When_No_OLD_SampleTime; }
            set
            {
                if (_RadioButton_When_No_OLD_SampleTime != null)
                {
                    _RadioButton_When_No_OLD_SampleTime.CheckedChanged -= RadioButton_When_No_OLD_SampleTime_CheckedChanged;
                }
                _RadioButton_When_No_OLD_SampleTime = value;
                if (_RadioButton_When_No_OLD_SampleTime != null)
                {
                    _RadioButton_When_No_OLD_SampleTime.CheckedChanged += RadioButton_When_No_OLD_SampleTime_CheckedChanged;
                }
            }
        }
        /// <summary>
        /// Binds CheckedChanged to ChoiceRadio04_CheckedChanged. The handler runs whenever the
        /// Checked value flips either way.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton ChoiceRadio04
        {
            get { return _ChoiceRadio04; }
            set
            {
                if (_ChoiceRadio04 != null)
                {
                    _ChoiceRadio04.CheckedChanged -= ChoiceRadio04_CheckedChanged;
                }
                _ChoiceRadio04 = value;
                if (_ChoiceRadio04 != null)
                {
                    _ChoiceRadio04.CheckedChanged += ChoiceRadio04_CheckedChanged;
                }
            }
        }
        /// <summary>
        /// TextChanged fires on every edit. Validated is raised only after validation succeeds as
        /// focus leaves, so the handlers see both each change and the committed text. KeyPress sees
        /// characters before they are inserted.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox TextBox_Name
        {
            get { return _TextBox_Name; }
            set
            {
                // The three events leave together, so replacing the box cannot leave, for example,
                // Validated attached to the old one.
                if (_TextBox_Name != null)
                {
                    _TextBox_Name.KeyPress -= TextBox_Name_KeyPress;
                    _TextBox_Name.Validated -= TextBox_Name_Validated;
                    _TextBox_Name.TextChanged -= TextBox_Name_TextChanged;
                }
                _TextBox_Name = value;
                if (_TextBox_Name != null)
                {
                    _TextBox_Name.KeyPress += TextBox_Name_KeyPress;
                    _TextBox_Name.Validated += TextBox_Name_Validated;
                    _TextBox_Name.TextChanged += TextBox_Name_TextChanged;
                }
            }
        }
        /// <summary>
        /// Same three-event pattern with TextChanged, Leave and Enter. Enter and Leave mark the
        /// start and end of each focus visit while TextChanged tracks the edits between them.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox TextBox_KanaSei
        {
            get { return _TextBox_KanaSei; }
            set
            {
                if (_TextBox_KanaSei != null)
                {
                    _TextBox_KanaSei.TextChanged -= TextBox_KanaSei_TextChanged;
                    _TextBox_KanaSei.Leave -= TextBox_KanaSei_Leave;
                    _TextBox_KanaSei.Enter -= TextBox_KanaSei_Enter;
                }
                _TextBox_KanaSei = value;
                if (_TextBox_KanaSei != null)
                {
                    _TextBox_KanaSei.TextChanged += TextBox_KanaSei_TextChanged;
                    _TextBox_KanaSei.Leave += TextBox_KanaSei_Leave;
                    _TextBox_KanaSei.Enter += TextBox_KanaSei_Enter;
                }
            }
        }
        internal virtual System.Windows.Forms.Label FormLabel10 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel11 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel12 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel13 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel14 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel15 { get; set; }
        /// <summary>
        /// Binds Click to ActionButton04_Click with the same detach-then-attach order.
        /// </summary>
        internal virtual System.Windows.Forms.Button ActionButton04
        {
            get { return _ActionButton04; }
            set
            {
                if (_ActionButton04 != null)
                {
                    _ActionButton04.Click -= ActionButton04_Click;
                }
                _ActionButton04 = value;
                if (_ActionButton04 != null)
                {
                    _ActionButton04.Click += ActionButton04_Click;
                }
            }
        }
        /// <summary>
        /// Binds CheckedChanged to RadioButton_enableNoshij_CheckedChanged. Reassigning the same
        /// button keeps exactly one subscription.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton RadioButton_enableNoshij
        {
            get { return _RadioButton_enableNoshij; }
            set
            {
                if (_RadioButton_enableNoshij != null)
                {
                    _RadioButton_enableNoshij.CheckedChanged -= RadioButton_enableNoshij_CheckedChanged;
                }
                _RadioButton_enableNoshij = value;
                if (_RadioButton_enableNoshij != null)
                {
                    _RadioButton_enableNoshij.CheckedChanged += RadioButton_enableNoshij_CheckedChanged;
                }
            }
        }
        internal virtual System.Windows.Forms.Label FormLabel16 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel17 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel18 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel19 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel20 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel21 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel22 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel23 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel24 { get; set; }
        internal virtual System.Windows.Forms.GroupBox GroupBox01 { get; set; }
        /// <summary>
        /// Binds Click to ActionButton05_Click. Setting null removes the subscription and leaves
        /// the property empty.
        /// </summary>
        internal virtual System.Windows.Forms.Button ActionButton05
        {
            get { return _ActionButton05; }
            set
            {
                if (_ActionButton05 != null)
                {
                    _ActionButton05.Click -= ActionButton05_Click;
                }
                _ActionButton05 = value;
                if (_ActionButton05 != null)
                {
                    _ActionButton05.Click += ActionButton05_Click;
                }
            }
        }
        internal virtual System.Windows.Forms.Label FormLabel25 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel26 { get; set; }
        internal virtual System.Windows.Forms.Panel FormPanel08 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel27 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel28 { get; set; }
        /// <summary>
        /// Unlike TextBox_UserName, TextBox_UserID is an auto-property, so assigning it wires no
        /// handler for its events.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox TextBox_UserID { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel29 { get; set; }
        internal virtual System.Windows.Forms.GroupBox GroupBox02 { get; set; }
        /// <summary>
        /// This combo box is only held here, and its property attaches no selection handler. The
        /// same holds for AgeDropDown further down.
        /// </summary>
        internal virtual System.Windows.Forms.ComboBox ComboBox_CyukoBu { get; set; }
        internal virtual PanelEx Panel_Cyuusyaku { get; set; }
        /// <summary>
        /// Binds Click to ActionButton06_Click using the shared setter sequence.
        /// </summary>
        internal virtual System.Windows.Forms.Button ActionButton06
        {
            get { return _ActionButton06; }
            set
            {
                if (_ActionButton06 != null)
                {
                    _ActionButton06.Click -= ActionButton06_Click;
                }
                _ActionButton06 = value;
                if (_ActionButton06 != null)
                {
                    _ActionButton06.Click += ActionButton06_Click;
                }
            }
        }
        internal virtual System.Windows.Forms.ComboBox AgeDropDown { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel30 { get; set; }
        internal virtual System.Windows.Forms.GroupBox GroupBox03 { get; set; }
        /// <summary>
        /// Binds CheckedChanged to RadioButton_Sales3000_CheckedChanged. The handler runs on both
        /// check and uncheck of this button.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton RadioButton_Sales3000
        {
            get { return _RadioButton_Sales3000; }
            set
            {
                if (_RadioButton_Sales3000 != null)
                {
                    _RadioButton_Sales3000.CheckedChanged -= RadioButton_Sales3000_CheckedChanged;
                }
                _RadioButton_Sales3000 = value;
                if (_RadioButton_Sales3000 != null)
                {
                    _RadioButton_Sales3000.CheckedChanged += RadioButton_Sales3000_CheckedChanged;
                }
            }
        }
        internal virtual System.Windows.Forms.GroupBox GroupBox04 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel31 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel32 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel33 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel34 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel35 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel36 { get; set; }
        internal virtual System.Windows.Forms.Label FormLabel37 { get; set; }
        /// <summary>
        /// Binds CheckedChanged to ChoiceRadio07_CheckedChanged with the detach, store and attach
        /// order.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton ChoiceRadio07
        {
            get { return _ChoiceRadio07; }
            set
            {
                if (_ChoiceRadio07 != null)
                {
                    _ChoiceRadio07.CheckedChanged -= ChoiceRadio07_CheckedChanged;
                }
                _ChoiceRadio07 = value;
                if (_ChoiceRadio07 != null)
                {
                    _ChoiceRadio07.CheckedChanged += ChoiceRadio07_CheckedChanged;
                }
            }
        }
        /// <summary>
        /// Binds Click to ActionButton07_Click. The handler stays attached only to whichever button
        /// the property currently holds.
        /// </summary>
        internal virtual System.Windows.Forms.Button ActionButton07
        {
            get { return _ActionButton07; }
            set
            {
                if (_ActionButton07 != null)
                {
                    _ActionButton07.Click -= ActionButton07_Click;
                }
                _ActionButton07 = value;
                if (_ActionButton07 != null)
                {
                    _ActionButton07.Click += ActionButton07_Click;
                }
            }
        }
        /// <summary>
        /// Binds CheckedChanged to RadioButton_enabledeffreereport_CheckedChanged using the same
        /// setter pattern.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton RadioButton_enabledeffreereport
        {
            get { return _RadioButton_enabledeffreereport; }
            set
            {
                if (_RadioButton_enabledeffreereport != null)
                {
                    _RadioButton_enabledeffreereport.CheckedChanged -= RadioButton_enabledeffreereport_CheckedChanged;
                }
                _RadioButton_enabledeffreereport = value;
                if (_RadioButton_enabledeffreereport != null)
                {
                    _RadioButton_enabledeffreereport.CheckedChanged += RadioButton_enabledeffreereport_CheckedChanged;
                }
            }
        }
        /// <summary>
        /// Binds Click to ActionButton08_Click. A second assignment of the same button still leaves
        /// a single subscription.
        /// </summary>
        internal virtual System.Windows.Forms.Button ActionButton08
        {
            get { return _ActionButton08; }
            set
            {
                if (_ActionButton08 != null)
                {
                    _ActionButton08.Click -= ActionButton08_Click;
                }
                _ActionButton08 = value;
                if (_ActionButton08 != null)
                {
                    _ActionButton08.Click += ActionButton08_Click;
                }
            }
        }
        /// <summary>
        /// Binds Click to ActionButton09_Click with the same detach-before-store step.
        /// </summary>
        internal virtual System.Windows.Forms.Button ActionButton09
        {
            get { return _ActionButton09; }
            set
            {
                if (_ActionButton09 != null)
                {
                    _ActionButton09.Click -= ActionButton09_Click;
                }
                _ActionButton09 = value;
                if (_ActionButton09 != null)
                {
                    _ActionButton09.Click += ActionButton09_Click;
                }
            }
        }
        /// <summary>
        /// Only Enter is wired here, so the handler runs when focus arrives in the box and nothing
        /// is raised to this class on edits or on leaving.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox TextBox_KanyuuEigyoOperator
        {
            get { return _TextBox_KanyuuEigyoOperator; }
            set
            {
                if (_TextBox_KanyuuEigyoOperator != null)
                {
                    _TextBox_KanyuuEigyoOperator.Enter -= TextBox_KanyuuEigyoOperator_Enter;
                }
                _TextBox_KanyuuEigyoOperator = value;
                if (_TextBox_KanyuuEigyoOperator != null)
                {
                    _TextBox_KanyuuEigyoOperator.Enter += TextBox_KanyuuEigyoOperator_Enter;
                }
            }
        }
        /// <summary>
        /// Wires Leave, MouseDown and Enter as a set. MouseDown covers clicks inside the box even
        /// while it already has focus, when Enter is not raised again.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox TextBox_KanyuuSaisuuTax
        {
            get { return _TextBox_KanyuuSaisuuTax; }
            set
            {
                if (_TextBox_KanyuuSaisuuTax != null)
                {
                    _TextBox_KanyuuSaisuuTax.Leave -= TextBox_KanyuuSaisuuTax_Leave;
                    _TextBox_KanyuuSaisuuTax.MouseDown -= TextBox_KanyuuSaisuuTax_MouseDown;
                    _TextBox_KanyuuSaisuuTax.Enter -= TextBox_KanyuuSaisuuTax_Enter;
                }
                _TextBox_KanyuuSaisuuTax = value;
                if (_TextBox_KanyuuSaisuuTax != null)
                {
                    // Attachment happens only after the new value is stored, so the handlers
                    // always bind to the control the getter returns.
                    _TextBox_KanyuuSaisuuTax.Leave += TextBox_KanyuuSaisuuTax_Leave;
                    _TextBox_KanyuuSaisuuTax.MouseDown += TextBox_KanyuuSaisuuTax_MouseDown;
                    _TextBox_KanyuuSaisuuTax.Enter += TextBox_KanyuuSaisuuTax_Enter;
                }
            }
        }
    }
}
