/*
 * Keeps the form's controls in private fields and exposes each one through a property, so that
 * assigning a control through its property also moves that control's event subscriptions onto the
 * new instance. For controls that have handlers, each setter detaches the handlers from the
 * control it currently holds, stores the new value, and then attaches the same handlers to it. For
 * the other controls, the setter only stores the value. The handlers named in the setters, such as
 * BSearch_Click, HistoryGrid_SelChange and WebBrowser1_DocumentCompleted, are members of this
 * class, so they only fire if controls are assigned through the properties and not the fields.
 * Every setter is marked Synchronized, so assignments on one form instance run one at a time,
 * while getters read their field without taking a lock.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
    
    [DesignerGenerated()]
    public partial class FormConsultHistory : Form
    {
        /// <summary>
        /// Backing fields for the form's components and controls. Each stays null until its
        /// property is assigned, and writing a field directly skips whatever event wiring that
        /// property's setter does.
        /// </summary>
        private C1.Win.C1SuperTooltip.C1SuperTooltip withEventsField_C1SuperTooltip1;
        private C1.C1Report.C1Report withEventsField_C1Report1;
        private C1.Win.C1Command.C1ContextMenu withEventsField_C1ContextMenu1;
        /// <summary>
        /// Label2 is the only label whose setter attaches handlers, so replacing it through its
        /// property carries its hover behaviour over to the new label.
        /// </summary>
        private System.Windows.Forms.Label withEventsField_Label2;
        private System.Windows.Forms.Label withEventsField_Label1;
        private System.Windows.Forms.GroupBox withEventsField_GroupBox1;
        private System.Windows.Forms.RadioButton withEventsField_StateNone;
        private System.Windows.Forms.RadioButton withEventsField_StateBothTra;
        private System.Windows.Forms.Label withEventsField_Label17;
        /// <summary>
        /// Most buttons below have a Click handler attached by their property setter, so each one's
        /// behaviour depends on being assigned through that property.
        /// </summary>
        private System.Windows.Forms.Button withEventsField_BSearch;
        private System.Windows.Forms.Button withEventsField_BSearchcb;
        private System.Windows.Forms.Panel withEventsField_Panel7;
        private System.Windows.Forms.Label withEventsField_Label10;
        private System.Windows.Forms.Label withEventsField_Label8;
        private System.Windows.Forms.Label withEventsField_Label6;
        private System.Windows.Forms.Label withEventsField_Label57;
        private System.Windows.Forms.Label withEventsField_Label61;
        private System.Windows.Forms.Label withEventsField_CName;
        private System.Windows.Forms.Button withEventsField_BPet;
        private System.Windows.Forms.Button withEventsField_BHos;
        private System.Windows.Forms.GroupBox withEventsField_GroupBox78;
        private System.Windows.Forms.Label withEventsField_Label13;
        private System.Windows.Forms.Label withEventsField_Label11;
        /// <summary>
        /// SortKeyCB has the most wiring of any control here: four separate events go to four
        /// handlers, which are all moved together when the combo box is replaced.
        /// </summary>
        private System.Windows.Forms.ComboBox withEventsField_SortKeyCB;
        private System.Windows.Forms.Panel withEventsField_Panel14;
        private System.Windows.Forms.Panel withEventsField_Panel15;
        /// <summary>
        /// Unlike most buttons in this class, BRecheck and BDelete get no handler from their
        /// setters, so assigning either one only stores the reference.
        /// </summary>
        private System.Windows.Forms.Button withEventsField_BRecheck;
        /// <summary>
        /// None of the check boxes, VIPCheck, AllViewCheck or the four Check_UserDateFix boxes,
        /// gets a handler from its setter; their state changes raise nothing in this class through
        /// this wiring.
        /// </summary>
        private System.Windows.Forms.CheckBox withEventsField_VIPCheck;
        private System.Windows.Forms.Button withEventsField_BDelete;
        private System.Windows.Forms.Button withEventsField_BCopy;
        /// <summary>
        /// The history grid is the form's C1FlexGrid. Its setter wires a single selection-change
        /// handler.
        /// </summary>
        private C1.Win.C1FlexGrid.C1FlexGrid withEventsField_HistoryGrid;
        private System.Windows.Forms.GroupBox withEventsField_GroupBox79;
        private System.Windows.Forms.CheckBox withEventsField_Check_UserDateFix_Open;
        private System.Windows.Forms.CheckBox withEventsField_Check_UserDateFix_Crea;
        private System.Windows.Forms.CheckBox withEventsField_Check_UserDateFix_Close;
        private System.Windows.Forms.CheckBox withEventsField_Check_UserDateFix_Final;
        private System.Windows.Forms.CheckBox withEventsField_AllViewCheck;
        private System.Windows.Forms.Button withEventsField_BFilter;
        /// <summary>
        /// The filter keyword box is the only text box here with a handler. It listens to KeyPress
        /// rather than to a change or click event.
        /// </summary>
        private System.Windows.Forms.TextBox withEventsField_txt_FilterKeyword;
        private System.Windows.Forms.GroupBox withEventsField_GroupBox80;
        /// <summary>
        /// FilOptAll, FilOptTri and FilOptVie each route CheckedChanged to their own handler, while
        /// StateNone, StateBothTra and StateBothOut get none.
        /// </summary>
        private System.Windows.Forms.RadioButton withEventsField_FilOptAll;
        private System.Windows.Forms.RadioButton withEventsField_FilOptTri;
        private System.Windows.Forms.RadioButton withEventsField_FilOptVie;
        private System.Windows.Forms.Panel withEventsField_Panel4;
        private System.Windows.Forms.Label withEventsField_Label4;
        private System.Windows.Forms.Label withEventsField_Label14;
        private System.Windows.Forms.RadioButton withEventsField_StateBothOut;
        private System.Windows.Forms.Label withEventsField_Label62;
        /// <summary>
        /// CableFilOut is a radio button but is wired through Click, not CheckedChanged, unlike the
        /// FilOpt radio buttons.
        /// </summary>
        private System.Windows.Forms.RadioButton withEventsField_CableFilOut;
        private System.Windows.Forms.Button withEventsField_BCableFilter;
        private System.Windows.Forms.GroupBox withEventsField_GroupBox81;
        private System.Windows.Forms.Label withEventsField_Label12;
        private System.Windows.Forms.TextBox withEventsField_SickNameHi;
        private System.Windows.Forms.Button withEventsField_SickNameHiSearch;
        private System.Windows.Forms.Label withEventsField_SickNameHiL;
        private System.Windows.Forms.Panel withEventsField_Panel6;
        /// <summary>
        /// The docking tab control and its two pages; only the tab control itself receives a
        /// handler, and neither page does.
        /// </summary>
        private C1.Win.C1Command.C1DockingTab withEventsField_C1DockingTab1;
        private C1.Win.C1Command.C1DockingTabPage withEventsField_C1DockingTabPage1;
        private C1.Win.C1Command.C1DockingTabPage withEventsField_C1DockingTabPage2;
        private System.Windows.Forms.GroupBox withEventsField_GroupBox22;
        /// <summary>
        /// ToLastDays, FromLastDays and LastTreatmentType are text boxes with no handlers;
        /// BLastDayCheck and BLastDayCheckClear are the controls in that group that react to input.
        /// </summary>
        private System.Windows.Forms.TextBox withEventsField_ToLastDays;
        private System.Windows.Forms.TextBox withEventsField_FromLastDays;
        private System.Windows.Forms.TextBox withEventsField_LastTreatmentType;
        private System.Windows.Forms.Button withEventsField_BLastDayCheck;
        private System.Windows.Forms.Label withEventsField_Label5;
        private System.Windows.Forms.Label withEventsField_Label7;
        private System.Windows.Forms.Label withEventsField_Label58;
        private System.Windows.Forms.Label withEventsField_Label60;
        private System.Windows.Forms.Label withEventsField_Label3;
        private System.Windows.Forms.Label withEventsField_Label9;
        private System.Windows.Forms.GroupBox withEventsField_GroupBox59;
        private System.Windows.Forms.Button withEventsField_BSetSickName;
        private System.Windows.Forms.TextBox withEventsField_SickName;
        private System.Windows.Forms.Label withEventsField_Label63;
        private System.Windows.Forms.Label withEventsField_Label49;
        /// <summary>
        /// buttonProjectDate is the only control with a Paint handler as well as a Click handler.
        /// </summary>
        private System.Windows.Forms.Button withEventsField_buttonProjectDate;
        private System.Windows.Forms.Panel withEventsField_Panel16;
        /// <summary>
        /// The embedded browser has two handlers, one for keys and one for document loading, both
        /// moved together on replacement.
        /// </summary>
        private System.Windows.Forms.WebBrowser withEventsField_WebBrowser1;
        private System.Windows.Forms.Label withEventsField_Label59;
        private System.Windows.Forms.Button withEventsField_BLastDayCheckClear;

        /// <summary>
        /// These three component properties are private rather than internal virtual, so only this
        /// class can replace the tooltip, report and context menu components, and none of their
        /// setters attaches handlers.
        /// </summary>
        private C1.Win.C1SuperTooltip.C1SuperTooltip C1SuperTooltip1
        {
            get
            {
                return withEventsField_C1SuperTooltip1;
            }
            // Synchronized makes this setter hold the lock on this form instance for its whole
            // body, so two setters on the same form never interleave. The getter above takes no
            // lock and can run while a setter is mid-swap.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_C1SuperTooltip1 = value;
            }
        }
        /// <summary>
        /// Plain store with no handlers: replacing C1Report1 changes only the reference that later
        /// reads of this property return.
        /// </summary>
        private C1.C1Report.C1Report C1Report1
        {
            get
            {
                return withEventsField_C1Report1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_C1Report1 = value;
            }
        }
        /// <summary>
        /// Plain store: assigning a new context menu here does not attach or remove anything on the
        /// old or new menu.
        /// </summary>
        private C1.Win.C1Command.C1ContextMenu C1ContextMenu1
        {
            get
            {
                return withEventsField_C1ContextMenu1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_C1ContextMenu1 = value;
            }
        }
        /// <summary>
        /// internal virtual lets a subclass override this property; an override that does not call
        /// this setter would leave MouseEnter and MouseLeave unwired on the label it stores.
        /// </summary>
        internal virtual System.Windows.Forms.Label Label2
        {
            get
            {
                return withEventsField_Label2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Both delegates are created before the null checks so the same pair serves for
                // removal and for addition. Removal matches a freshly created delegate because
                // delegate equality compares target and method, not object identity.
                EventHandler eventHandler = HideLabelToolTip;
                EventHandler eventHandler2 = label_EnabledChanged;
                // The old label must be detached before the field is overwritten, because after
                // that the old instance can no longer be reached here. Skipping this would leave
                // it calling HideLabelToolTip and label_EnabledChanged on this form after it is
                // swapped out.
                if (withEventsField_Label2 != null)
                {
                    withEventsField_Label2.MouseLeave -= eventHandler;
                    withEventsField_Label2.MouseEnter -= eventHandler2;
                }
                // The store sits between removal and addition so that removal acts on the old
                // control and addition on the new one; moving it before the first block would
                // detach from the new label instead.
                withEventsField_Label2 = value;
                // Null is allowed: assigning null detaches the old label and attaches nothing,
                // leaving the property returning null.
                if (withEventsField_Label2 != null)
                {
                    // With both attached, one pass of the pointer over Label2 calls
                    // label_EnabledChanged on entering and then HideLabelToolTip on leaving, once
                    // each.
                    withEventsField_Label2.MouseLeave += eventHandler;
                    withEventsField_Label2.MouseEnter += eventHandler2;
                }
            }
        }
        /// <summary>
        /// Plain store: Label1 has no handlers, so replacing it brings no behaviour with it.
        /// </summary>
        internal virtual System.Windows.Forms.Label Label1
        {
            get
            {
                return withEventsField_Label1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label1 = value;
            }
        }
        /// <summary>
        /// GroupBox1 is a container only; its setter neither wires nor touches the radio buttons it
        /// may hold.
        /// </summary>
        internal virtual System.Windows.Forms.GroupBox GroupBox1
        {
            get
            {
                return withEventsField_GroupBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_GroupBox1 = value;
            }
        }
        /// <summary>
        /// StateNone, like StateBothTra and StateBothOut, has no handler, so selecting it raises
        /// nothing in this class through this property.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton StateNone
        {
            get
            {
                return withEventsField_StateNone;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_StateNone = value;
            }
        }
        internal virtual System.Windows.Forms.RadioButton StateBothTra
        {
            get
            {
                return withEventsField_StateBothTra;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_StateBothTra = value;
            }
        }
        /// <summary>
        /// Plain store for Label17, with no subscription to move.
        /// </summary>
        internal virtual System.Windows.Forms.Label Label17
        {
            get
            {
                return withEventsField_Label17;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label17 = value;
            }
        }
        /// <summary>
        /// Worked case: assigning the same button twice first removes and then re-adds
        /// BSearch_Click, leaving exactly one subscription. Adding without the earlier removal
        /// would make one click run the handler twice.
        /// </summary>
        internal virtual System.Windows.Forms.Button BSearch
        {
            get
            {
                return withEventsField_BSearch;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = BSearch_Click;
                // When the field is still null, as on the first assignment, this block is skipped
                // and only the addition below runs.
                if (withEventsField_BSearch != null)
                {
                    withEventsField_BSearch.Click -= eventHandler;
                }
                withEventsField_BSearch = value;
                if (withEventsField_BSearch != null)
                {
                    withEventsField_BSearch.Click += eventHandler;
                }
            }
        }
        /// <summary>
        /// Same swap pattern as BSearch but with its own handler, BSearchcb_Click, so the two
        /// buttons can be replaced independently without affecting each other's wiring.
        /// </summary>
        internal virtual System.Windows.Forms.Button BSearchcb
        {
            get
            {
                return withEventsField_BSearchcb;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = BSearchcb_Click;
                if (withEventsField_BSearchcb != null)
                {
                    withEventsField_BSearchcb.Click -= eventHandler;
                }
                withEventsField_BSearchcb = value;
                if (withEventsField_BSearchcb != null)
                {
                    withEventsField_BSearchcb.Click += eventHandler;
                }
            }
        }
        /// <summary>
        /// Panel7 is stored without handlers; of the panels in this class, only Panel15 has a Click
        /// handler.
        /// </summary>
        internal virtual System.Windows.Forms.Panel Panel7
        {
            get
            {
                return withEventsField_Panel7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Panel7 = value;
            }
        }
        /// <summary>
        /// Label10, Label8, Label6, Label57 and Label61 below are plain stores with no event
        /// wiring.
        /// </summary>
        internal virtual System.Windows.Forms.Label Label10
        {
            get
            {
                return withEventsField_Label10;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label10 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label8
        {
            get
            {
                return withEventsField_Label8;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label8 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label6
        {
            get
            {
                return withEventsField_Label6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label6 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label57
        {
            get
            {
                return withEventsField_Label57;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label57 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label61
        {
            get
            {
                return withEventsField_Label61;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label61 = value;
            }
        }
        /// <summary>
        /// CName is a label stored without handlers, so changing its text raises nothing in this
        /// class through this wiring.
        /// </summary>
        internal virtual System.Windows.Forms.Label CName
        {
            get
            {
                return withEventsField_CName;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_CName = value;
            }
        }
        /// <summary>
        /// Replacing BPet moves BPet_Click to the new button; assigning null leaves no button wired
        /// to it.
        /// </summary>
        internal virtual System.Windows.Forms.Button BPet
        {
            get
            {
                return withEventsField_BPet;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = BPet_Click;
                if (withEventsField_BPet != null)
                {
                    withEventsField_BPet.Click -= eventHandler;
                }
                withEventsField_BPet = value;
                if (withEventsField_BPet != null)
                {
                    withEventsField_BPet.Click += eventHandler;
                }
            }
        }
        /// <summary>
        /// Replacing BHos moves BHos_Click in the same detach, store, attach order used by the
        /// other buttons.
        /// </summary>
        internal virtual System.Windows.Forms.Button BHos
        {
            get
            {
                return withEventsField_BHos;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = BHos_Click;
                if (withEventsField_BHos != null)
                {
                    withEventsField_BHos.Click -= eventHandler;
                }
                withEventsField_BHos = value;
                if (withEventsField_BHos != null)
                {
                    withEventsField_BHos.Click += eventHandler;
                }
            }
        }
        /// <summary>
        /// GroupBox78, Label13 and Label11 below are plain stores with no event wiring.
        /// </summary>
        internal virtual System.Windows.Forms.GroupBox GroupBox78
        {
            get
            {
                return withEventsField_GroupBox78;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_GroupBox78 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label13
        {
            get
            {
                return withEventsField_Label13;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label13 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label11
        {
            get
            {
                return withEventsField_Label11;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label11 = value;
            }
        }
        /// <summary>
        /// SortKeyCB routes four events, so a single user pick can reach several handlers.
        /// Selecting an item with the mouse raises SelectionChangeCommitted, SelectedIndexChanged
        /// and TextChanged, then DropDownClosed when the list closes. Setting SelectedIndex from
        /// code raises SelectedIndexChanged and TextChanged but not SelectionChangeCommitted.
        /// </summary>
        internal virtual System.Windows.Forms.ComboBox SortKeyCB
        {
            get
            {
                return withEventsField_SortKeyCB;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = SortKeyCB_SelectedIndexChanged;
                EventHandler eventHandler2 = SortKeyCB_SelectionChangeCommitted;
                EventHandler eventHandler3 = SortKeyCB_DropDownClosed;
                EventHandler eventHandler4 = SortKeyCB_TextChanged;
                // All four handlers are removed before the field changes; leaving any one attached
                // would let the old combo box keep calling that handler on this form.
                if (withEventsField_SortKeyCB != null)
                {
                    withEventsField_SortKeyCB.SelectedIndexChanged -= eventHandler;
                    withEventsField_SortKeyCB.SelectionChangeCommitted -= eventHandler2;
                    withEventsField_SortKeyCB.DropDownClosed -= eventHandler3;
                    withEventsField_SortKeyCB.TextChanged -= eventHandler4;
                }
                withEventsField_SortKeyCB = value;
                // The four additions mirror the four removals one for one, so each handler ends
                // with exactly one subscription per assigned combo box.
                if (withEventsField_SortKeyCB != null)
                {
                    withEventsField_SortKeyCB.SelectedIndexChanged += eventHandler;
                    withEventsField_SortKeyCB.SelectionChangeCommitted += eventHandler2;
                    withEventsField_SortKeyCB.DropDownClosed += eventHandler3;
                    withEventsField_SortKeyCB.TextChanged += eventHandler4;
                }
            }
        }
        /// <summary>
        /// Panel14 is stored without handlers.
        /// </summary>
        internal virtual System.Windows.Forms.Panel Panel14
        {
            get
            {
                return withEventsField_Panel14;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Panel14 = value;
            }
        }
        /// <summary>
        /// Panel15 is the only panel with a handler: a click on the panel's own surface runs
        /// Panel15_Click.
        /// </summary>
        internal virtual System.Windows.Forms.Panel Panel15
        {
            get
            {
                return withEventsField_Panel15;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = Panel15_Click;
                if (withEventsField_Panel15 != null)
                {
                    withEventsField_Panel15.Click -= eventHandler;
                }
                withEventsField_Panel15 = value;
                if (withEventsField_Panel15 != null)
                {
                    withEventsField_Panel15.Click += eventHandler;
                }
            }
        }
        /// <summary>
        /// Plain store; any reaction to clicking BRecheck is not set up here.
        /// </summary>
        internal virtual System.Windows.Forms.Button BRecheck
        {
            get
            {
                return withEventsField_BRecheck;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_BRecheck = value;
            }
        }
        /// <summary>
        /// Plain store for VIPCheck; its Checked value has to be read, since no CheckedChanged
        /// handler is attached here.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox VIPCheck
        {
            get
            {
                return withEventsField_VIPCheck;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_VIPCheck = value;
            }
        }
        /// <summary>
        /// Plain store; BDelete gets no Click handler from this setter.
        /// </summary>
        internal virtual System.Windows.Forms.Button BDelete
        {
            get
            {
                return withEventsField_BDelete;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_BDelete = value;
            }
        }
        /// <summary>
        /// Replacing BCopy moves BCopy_Click to the new button.
        /// </summary>
        internal virtual System.Windows.Forms.Button BCopy
        {
            get
            {
                return withEventsField_BCopy;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = BCopy_Click;
                if (withEventsField_BCopy != null)
                {
                    withEventsField_BCopy.Click -= eventHandler;
                }
                withEventsField_BCopy = value;
                if (withEventsField_BCopy != null)
                {
                    withEventsField_BCopy.Click += eventHandler;
                }
            }
        }
        /// <summary>
        /// HistoryGrid_SelChange is the only grid handler wired in this class, so it is this
        /// class's one route into grid events set up here.
        /// </summary>
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid HistoryGrid
        {
            get
            {
                return withEventsField_HistoryGrid;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The handler is a plain EventHandler, so it receives no row or column arguments
                // and has to read the grid's current selection itself.
                EventHandler eventHandler = HistoryGrid_SelChange;
                if (withEventsField_HistoryGrid != null)
                {
                    withEventsField_HistoryGrid.SelChange -= eventHandler;
                }
                withEventsField_HistoryGrid = value;
                if (withEventsField_HistoryGrid != null)
                {
                    withEventsField_HistoryGrid.SelChange += eventHandler;
                }
            }
        }
        /// <summary>
        /// GroupBox79 and the four Check_UserDateFix boxes below are plain stores with no event
        /// wiring.
        /// </summary>
        internal virtual System.Windows.Forms.GroupBox GroupBox79
        {
            get
            {
                return withEventsField_GroupBox79;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_GroupBox79 = value;
            }
        }
        internal virtual System.Windows.Forms.CheckBox Check_UserDateFix_Open
        {
            get
            {
                return withEventsField_Check_UserDateFix_Open;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Check_UserDateFix_Open = value;
            }
        }
        internal virtual System.Windows.Forms.CheckBox Check_UserDateFix_Crea
        {
            get
            {
                return withEventsField_Check_UserDateFix_Crea;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Check_UserDateFix_Crea = value;
            }
        }
        internal virtual System.Windows.Forms.CheckBox Check_UserDateFix_Close
        {
            get
            {
                return withEventsField_Check_UserDateFix_Close;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Check_UserDateFix_Close = value;
            }
        }
        internal virtual System.Windows.Forms.CheckBox Check_UserDateFix_Final
        {
            get
            {
                return withEventsField_Check_UserDateFix_Final;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Check_UserDateFix_Final = value;
            }
        }
        /// <summary>
        /// Plain store for AllViewCheck, with no handler attached.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox AllViewCheck
        {
            get
            {
                return withEventsField_AllViewCheck;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_AllViewCheck = value;
            }
        }
        /// <summary>
        /// Replacing BFilter moves BFilter_Click to the new button.
        /// </summary>
        internal virtual System.Windows.Forms.Button BFilter
        {
            get
            {
                return withEventsField_BFilter;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = BFilter_Click;
                if (withEventsField_BFilter != null)
                {
                    withEventsField_BFilter.Click -= eventHandler;
                }
                withEventsField_BFilter = value;
                if (withEventsField_BFilter != null)
                {
                    withEventsField_BFilter.Click += eventHandler;
                }
            }
        }
        /// <summary>
        /// KeyPress needs a KeyPressEventHandler instead of a plain EventHandler because it carries
        /// the typed character.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox txt_FilterKeyword
        {
            get
            {
                return withEventsField_txt_FilterKeyword;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // KeyPress is raised only for keys that produce a character, Enter included, so
                // arrow and function keys in this box never reach txt_FilterKeyword_KeyPress.
                KeyPressEventHandler keyPressEventHandler = txt_FilterKeyword_KeyPress;
                if (withEventsField_txt_FilterKeyword != null)
                {
                    withEventsField_txt_FilterKeyword.KeyPress -= keyPressEventHandler;
                }
                withEventsField_txt_FilterKeyword = value;
                if (withEventsField_txt_FilterKeyword != null)
                {
                    withEventsField_txt_FilterKeyword.KeyPress += keyPressEventHandler;
                }
            }
        }
        /// <summary>
        /// GroupBox80 is stored without handlers.
        /// </summary>
        internal virtual System.Windows.Forms.GroupBox GroupBox80
        {
            get
            {
                return withEventsField_GroupBox80;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_GroupBox80 = value;
            }
        }
        /// <summary>
        /// If the three FilOpt buttons share a container, switching the selection from FilOptAll to
        /// FilOptTri raises CheckedChanged twice: once on FilOptAll as it unchecks and once on
        /// FilOptTri as it checks. Each handler therefore runs for both transitions and has to tell
        /// them apart by the button's Checked value.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton FilOptAll
        {
            get
            {
                return withEventsField_FilOptAll;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = FilOptAll_CheckedChanged;
                if (withEventsField_FilOptAll != null)
                {
                    withEventsField_FilOptAll.CheckedChanged -= eventHandler;
                }
                withEventsField_FilOptAll = value;
                if (withEventsField_FilOptAll != null)
                {
                    withEventsField_FilOptAll.CheckedChanged += eventHandler;
                }
            }
        }
        /// <summary>
        /// FilOptTri_CheckedChanged also runs when Checked is set from code, not only when the user
        /// clicks.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton FilOptTri
        {
            get
            {
                return withEventsField_FilOptTri;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = FilOptTri_CheckedChanged;
                if (withEventsField_FilOptTri != null)
                {
                    withEventsField_FilOptTri.CheckedChanged -= eventHandler;
                }
                withEventsField_FilOptTri = value;
                if (withEventsField_FilOptTri != null)
                {
                    withEventsField_FilOptTri.CheckedChanged += eventHandler;
                }
            }
        }
        /// <summary>
        /// Replacing FilOptVie moves FilOptVie_CheckedChanged; assigning the same button again
        /// leaves one subscription.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton FilOptVie
        {
            get
            {
                return withEventsField_FilOptVie;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = FilOptVie_CheckedChanged;
                if (withEventsField_FilOptVie != null)
                {
                    withEventsField_FilOptVie.CheckedChanged -= eventHandler;
                }
                withEventsField_FilOptVie = value;
                if (withEventsField_FilOptVie != null)
                {
                    withEventsField_FilOptVie.CheckedChanged += eventHandler;
                }
            }
        }
        /// <summary>
        /// Panel4, Label4, Label14, StateBothOut and Label62 below are plain stores with no event
        /// wiring.
        /// </summary>
        internal virtual System.Windows.Forms.Panel Panel4
        {
            get
            {
                return withEventsField_Panel4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Panel4 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label4
        {
            get
            {
                return withEventsField_Label4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label4 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label14
        {
            get
            {
                return withEventsField_Label14;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label14 = value;
            }
        }
        internal virtual System.Windows.Forms.RadioButton StateBothOut
        {
            get
            {
                return withEventsField_StateBothOut;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_StateBothOut = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label62
        {
            get
            {
                return withEventsField_Label62;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label62 = value;
            }
        }
        /// <summary>
        /// Click on a radio button is raised by a user click, even when the button is already
        /// selected, but not by setting Checked from code. CableFilOut_Click therefore does not run
        /// when the selection is changed programmatically.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton CableFilOut
        {
            get
            {
                return withEventsField_CableFilOut;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = CableFilOut_Click;
                if (withEventsField_CableFilOut != null)
                {
                    withEventsField_CableFilOut.Click -= eventHandler;
                }
                withEventsField_CableFilOut = value;
                if (withEventsField_CableFilOut != null)
                {
                    withEventsField_CableFilOut.Click += eventHandler;
                }
            }
        }
        /// <summary>
        /// Replacing BCableFilter moves BCableFilter_Click to the new button.
        /// </summary>
        internal virtual System.Windows.Forms.Button BCableFilter
        {
            get
            {
                return withEventsField_BCableFilter;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = BCableFilter_Click;
                if (withEventsField_BCableFilter != null)
                {
                    withEventsField_BCableFilter.Click -= eventHandler;
                }
                withEventsField_BCableFilter = value;
                if (withEventsField_BCableFilter != null)
                {
                    withEventsField_BCableFilter.Click += eventHandler;
                }
            }
        }
        /// <summary>
        /// GroupBox81, Label12 and SickNameHi below are plain stores; the text in SickNameHi raises
        /// nothing here.
        /// </summary>
        internal virtual System.Windows.Forms.GroupBox GroupBox81
        {
            get
            {
                return withEventsField_GroupBox81;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_GroupBox81 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label12
        {
            get
            {
                return withEventsField_Label12;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label12 = value;
            }
        }
        internal virtual System.Windows.Forms.TextBox SickNameHi
        {
            get
            {
                return withEventsField_SickNameHi;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_SickNameHi = value;
            }
        }
        /// <summary>
        /// Replacing SickNameHiSearch moves SickNameHiSearch_Click to the new button.
        /// </summary>
        internal virtual System.Windows.Forms.Button SickNameHiSearch
        {
            get
            {
                return withEventsField_SickNameHiSearch;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = SickNameHiSearch_Click;
                if (withEventsField_SickNameHiSearch != null)
                {
                    withEventsField_SickNameHiSearch.Click -= eventHandler;
                }
                withEventsField_SickNameHiSearch = value;
                if (withEventsField_SickNameHiSearch != null)
                {
                    withEventsField_SickNameHiSearch.Click += eventHandler;
                }
            }
        }
        /// <summary>
        /// SickNameHiL and Panel6 below are plain stores with no event wiring.
        /// </summary>
        internal virtual System.Windows.Forms.Label SickNameHiL
        {
            get
            {
                return withEventsField_SickNameHiL;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_SickNameHiL = value;
            }
        }
        internal virtual System.Windows.Forms.Panel Panel6
        {
            get
            {
                return withEventsField_Panel6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Panel6 = value;
            }
        }
        /// <summary>
        /// The tab control uses the C1 library's own SelectedIndexChangingEventHandler delegate
        /// type instead of EventHandler, so the handler's signature must match that type.
        /// </summary>
        internal virtual C1.Win.C1Command.C1DockingTab C1DockingTab1
        {
            get
            {
                return withEventsField_C1DockingTab1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // As with the other setters, the same delegate instance is used to remove from the
                // old tab control and to add to the new one.
                C1.Win.C1Command.SelectedIndexChangingEventHandler selectedIndexChangingEventHandler = C1DockingTab1_SelectedIndexChanging;
                if (withEventsField_C1DockingTab1 != null)
                {
                    withEventsField_C1DockingTab1.SelectedIndexChanging -= selectedIndexChangingEventHandler;
                }
                withEventsField_C1DockingTab1 = value;
                if (withEventsField_C1DockingTab1 != null)
                {
                    withEventsField_C1DockingTab1.SelectedIndexChanging += selectedIndexChangingEventHandler;
                }
            }
        }
        /// <summary>
        /// The two tab pages are plain stores; page-level behaviour goes through the tab control's
        /// handler above.
        /// </summary>
        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage1
        {
            get
            {
                return withEventsField_C1DockingTabPage1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_C1DockingTabPage1 = value;
            }
        }
        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage2
        {
            get
            {
                return withEventsField_C1DockingTabPage2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_C1DockingTabPage2 = value;
            }
        }
        /// <summary>
        /// GroupBox22 and the three text boxes below are plain stores with no event wiring.
        /// </summary>
        internal virtual System.Windows.Forms.GroupBox GroupBox22
        {
            get
            {
                return withEventsField_GroupBox22;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_GroupBox22 = value;
            }
        }
        internal virtual System.Windows.Forms.TextBox ToLastDays
        {
            get
            {
                return withEventsField_ToLastDays;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_ToLastDays = value;
            }
        }
        internal virtual System.Windows.Forms.TextBox FromLastDays
        {
            get
            {
                return withEventsField_FromLastDays;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_FromLastDays = value;
            }
        }
        internal virtual System.Windows.Forms.TextBox LastTreatmentType
        {
            get
            {
                return withEventsField_LastTreatmentType;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LastTreatmentType = value;
            }
        }
        /// <summary>
        /// Replacing BLastDayCheck moves BLastDayCheck_Click; it is paired with BLastDayCheckClear,
        /// which has its own handler.
        /// </summary>
        internal virtual System.Windows.Forms.Button BLastDayCheck
        {
            get
            {
                return withEventsField_BLastDayCheck;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = BLastDayCheck_Click;
                if (withEventsField_BLastDayCheck != null)
                {
                    withEventsField_BLastDayCheck.Click -= eventHandler;
                }
                withEventsField_BLastDayCheck = value;
                if (withEventsField_BLastDayCheck != null)
                {
                    withEventsField_BLastDayCheck.Click += eventHandler;
                }
            }
        }
        /// <summary>
        /// Label5, Label7, Label58, Label60, Label3, Label9 and GroupBox59 below are plain stores
        /// with no event wiring.
        /// </summary>
        internal virtual System.Windows.Forms.Label Label5
        {
            get
            {
                return withEventsField_Label5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label5 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label7
        {
            get
            {
                return withEventsField_Label7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label7 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label58
        {
            get
            {
                return withEventsField_Label58;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label58 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label60
        {
            get
            {
                return withEventsField_Label60;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label60 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label3
        {
            get
            {
                return withEventsField_Label3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label3 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label9
        {
            get
            {
                return withEventsField_Label9;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label9 = value;
            }
        }
        internal virtual System.Windows.Forms.GroupBox GroupBox59
        {
            get
            {
                return withEventsField_GroupBox59;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_GroupBox59 = value;
            }
        }
        /// <summary>
        /// Replacing BSetSickName moves BSetSickName_Click; the SickName box it sits beside has no
        /// handler of its own.
        /// </summary>
        internal virtual System.Windows.Forms.Button BSetSickName
        {
            get
            {
                return withEventsField_BSetSickName;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = BSetSickName_Click;
                if (withEventsField_BSetSickName != null)
                {
                    withEventsField_BSetSickName.Click -= eventHandler;
                }
                withEventsField_BSetSickName = value;
                if (withEventsField_BSetSickName != null)
                {
                    withEventsField_BSetSickName.Click += eventHandler;
                }
            }
        }
        /// <summary>
        /// SickName, Label63 and Label49 below are plain stores.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox SickName
        {
            get
            {
                return withEventsField_SickName;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_SickName = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label63
        {
            get
            {
                return withEventsField_Label63;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label63 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label49
        {
            get
            {
                return withEventsField_Label49;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label49 = value;
            }
        }
        /// <summary>
        /// Paint and Click are wired together, so replacing the button moves both handlers or
        /// neither.
        /// </summary>
        internal virtual System.Windows.Forms.Button buttonProjectDate
        {
            get
            {
                return withEventsField_buttonProjectDate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // buttonProjectDate_Paint runs on every repaint of the button, including resizes
                // and uncovering, so any work in it repeats on each redraw; it is raised as part
                // of the button's own painting.
                PaintEventHandler paintEventHandler = buttonProjectDate_Paint;
                EventHandler eventHandler = buttonProjectDate_Click;
                if (withEventsField_buttonProjectDate != null)
                {
                    withEventsField_buttonProjectDate.Paint -= paintEventHandler;
                    withEventsField_buttonProjectDate.Click -= eventHandler;
                }
                withEventsField_buttonProjectDate = value;
                if (withEventsField_buttonProjectDate != null)
                {
                    withEventsField_buttonProjectDate.Paint += paintEventHandler;
                    withEventsField_buttonProjectDate.Click += eventHandler;
                }
            }
        }
        /// <summary>
        /// Panel16 is stored without handlers.
        /// </summary>
        internal virtual System.Windows.Forms.Panel Panel16
        {
            get
            {
                return withEventsField_Panel16;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Panel16 = value;
            }
        }
        /// <summary>
        /// The browser's two handlers use their own delegate types, PreviewKeyDownEventHandler and
        /// WebBrowserDocumentCompletedEventHandler.
        /// </summary>
        internal virtual System.Windows.Forms.WebBrowser WebBrowser1
        {
            get
            {
                return withEventsField_WebBrowser1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                PreviewKeyDownEventHandler previewKeyDownEventHandler = WebBrowser1_PreviewKeyDown;
                // DocumentCompleted can be raised more than once for one navigation when the page
                // has frames, once per frame as well as for the top document.
                WebBrowserDocumentCompletedEventHandler webBrowserDocumentCompletedEventHandler = WebBrowser1_DocumentCompleted;
                if (withEventsField_WebBrowser1 != null)
                {
                    // Both handlers must be detached from the old browser, or it would keep
                    // raising key and load events into this form after being replaced.
                    withEventsField_WebBrowser1.PreviewKeyDown -= previewKeyDownEventHandler;
                    withEventsField_WebBrowser1.DocumentCompleted -= webBrowserDocumentCompletedEventHandler;
                }
                withEventsField_WebBrowser1 = value;
                if (withEventsField_WebBrowser1 != null)
                {
                    withEventsField_WebBrowser1.PreviewKeyDown += previewKeyDownEventHandler;
                    withEventsField_WebBrowser1.DocumentCompleted += webBrowserDocumentCompletedEventHandler;
                }
            }
        }
        /// <summary>
        /// Plain store for Label59.
        /// </summary>
        internal virtual System.Windows.Forms.Label Label59
        {
            get
            {
                return withEventsField_Label59;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label59 = value;
            }
        }
        /// <summary>
        /// Replacing BLastDayCheckClear moves BLastDayCheckClear_Click. Because it is the last
        /// setter in this class, every handler-bearing control here follows the same detach, store,
        /// attach order.
        /// </summary>
        internal virtual System.Windows.Forms.Button BLastDayCheckClear
        {
            get
            {
                return withEventsField_BLastDayCheckClear;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler eventHandler = BLastDayCheckClear_Click;
                if (withEventsField_BLastDayCheckClear != null)
                {
                    withEventsField_BLastDayCheckClear.Click -= eventHandler;
                }
                withEventsField_BLastDayCheckClear = value;
                if (withEventsField_BLastDayCheckClear != null)
                {
                    withEventsField_BLastDayCheckClear.Click += eventHandler;
                }
            }
        }
    }
}
