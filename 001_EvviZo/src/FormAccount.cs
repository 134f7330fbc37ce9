/*
 * Holds the FormAccount window's child controls (labels, buttons, radio buttons, text boxes,
 * panels, group boxes, a combo box and a timer) behind properties that the rest of this partial
 * class reads and assigns. Each property keeps its control in a private backing field, and the
 * getter returns that field as is. For controls whose events the form handles, the setter moves
 * the handler subscriptions from the control stored before to the one being assigned, so assigning
 * a control is also what connects it to the form's handler methods. Every setter is marked
 * Synchronized, which serializes assignments on one form instance, while the getters take no lock.
 */
namespace EvviZo
{
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using Peaks;
    using EvviZo.My;
    using System;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;

    public partial class FormAccount : Form
    {
        /// <summary>
        /// Plain slot for a Label. The setter only stores the new control and no event of it is
        /// handled through this property, so replacing the Label leaves no subscription behind on
        /// the old one. Being internal virtual, a derived form in the same assembly may override
        /// it.
        /// </summary>
        internal virtual Label ActionButton06
        {
            get
            {
                return this._ActionButton06;
            }
            // Synchronized on an instance member locks on this form object for the whole setter,
            // so two threads assigning properties of the same FormAccount run one after the other.
            // The getter above reads the field without taking that lock.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ActionButton06 = value;
            }
        }

        /// <summary>
        /// Same bare Label slot as ActionButton06. Swapping it changes only which control the field
        /// points at.
        /// </summary>
        internal virtual Label ActionButton07
        {
            get
            {
                return this._ActionButton07;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ActionButton07 = value;
            }
        }

        /// <summary>
        /// Also a bare Label slot with no event wiring. A null assignment is simply stored and
        /// later reads return null.
        /// </summary>
        internal virtual Label ActionButton08
        {
            get
            {
                return this._ActionButton08;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ActionButton08 = value;
            }
        }

        /// <summary>
        /// A Button whose Click is routed to GroupBox02_Click. The setter keeps exactly one such
        /// subscription on whichever Button the field currently holds.
        /// </summary>
        internal virtual Button GroupBox02
        {
            get
            {
                return this._GroupBox02;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A fresh delegate is built on every call, yet the removal below still finds the
                // earlier subscription. Delegates compare equal when they wrap the same method on
                // the same target, so this new instance matches the one added by the previous
                // assignment.
                EventHandler handler = new EventHandler(this.GroupBox02_Click);
                // The old Button is detached before the field is overwritten. Once the field holds
                // the new value there is no reference left to unsubscribe from, and the old Button
                // would keep invoking GroupBox02_Click whenever it is clicked.
                if (this._GroupBox02 != null)
                {
                    this._GroupBox02.Click -= handler;
                }
                // Null is accepted here. Assigning null detaches the old Button and then skips the
                // attach step, leaving the field empty.
                this._GroupBox02 = value;
                // The null test keeps += from running on a missing control, which would throw a
                // NullReferenceException. Example: assign button A, then button B; A ends with
                // zero Click subscriptions and B with one. Assigning A twice in a row removes and
                // re-adds the handler, so A still ends with exactly one.
                if (this._GroupBox02 != null)
                {
                    this._GroupBox02.Click += handler;
                }
            }
        }

        /// <summary>
        /// Same detach-then-attach sequence as GroupBox02, but this Button's Click goes to
        /// GroupBox03_Click. The two Buttons never share a handler through these setters.
        /// </summary>
        internal virtual Button GroupBox03
        {
            get
            {
                return this._GroupBox03;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.GroupBox03_Click);
                if (this._GroupBox03 != null)
                {
                    this._GroupBox03.Click -= handler;
                }
                this._GroupBox03 = value;
                if (this._GroupBox03 != null)
                {
                    this._GroupBox03.Click += handler;
                }
            }
        }

        /// <summary>
        /// Plain Panel slot. Only the field changes when it is assigned.
        /// </summary>
        internal virtual Panel Panel01
        {
            get
            {
                return this._Panel01;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Panel01 = value;
            }
        }

        /// <summary>
        /// A RadioButton whose CheckedChanged is routed to AdoptedCheckBox_CheckedChanged. WinForms
        /// raises CheckedChanged when Checked turns false as well as when it turns true, so the
        /// handler runs on both transitions and must read Checked if it cares which one happened.
        /// </summary>
        internal virtual RadioButton AdoptedCheckBox
        {
            get
            {
                return this._AdoptedCheckBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The delegate serves both the removal from the previous RadioButton and the
                // addition to the new one. With a single event there is no ordering question
                // between subscriptions.
                EventHandler handler = new EventHandler(this.AdoptedCheckBox_CheckedChanged);
                if (this._AdoptedCheckBox != null)
                {
                    this._AdoptedCheckBox.CheckedChanged -= handler;
                }
                this._AdoptedCheckBox = value;
                if (this._AdoptedCheckBox != null)
                {
                    this._AdoptedCheckBox.CheckedChanged += handler;
                }
            }
        }

        /// <summary>
        /// Another RadioButton wired only for CheckedChanged, here to AgeDropDown_CheckedChanged.
        /// Assigning null unhooks the old control and leaves nothing attached.
        /// </summary>
        internal virtual RadioButton AgeDropDown
        {
            get
            {
                return this._AgeDropDown;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Removal must precede the field write for the same reason as in the Button
                // setters. Otherwise a replaced RadioButton would still call
                // AgeDropDown_CheckedChanged whenever its Checked value flips.
                EventHandler handler = new EventHandler(this.AgeDropDown_CheckedChanged);
                if (this._AgeDropDown != null)
                {
                    this._AgeDropDown.CheckedChanged -= handler;
                }
                this._AgeDropDown = value;
                if (this._AgeDropDown != null)
                {
                    this._AgeDropDown.CheckedChanged += handler;
                }
            }
        }

        /// <summary>
        /// RadioButton slot for ArchivedCheckBox_CheckedChanged. Re-assigning the same control
        /// yields one subscription, not two, because the removal runs first.
        /// </summary>
        internal virtual RadioButton ArchivedCheckBox
        {
            get
            {
                return this._ArchivedCheckBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.ArchivedCheckBox_CheckedChanged);
                if (this._ArchivedCheckBox != null)
                {
                    this._ArchivedCheckBox.CheckedChanged -= handler;
                }
                this._ArchivedCheckBox = value;
                if (this._ArchivedCheckBox != null)
                {
                    this._ArchivedCheckBox.CheckedChanged += handler;
                }
            }
        }

        /// <summary>
        /// Plain GroupBox slot with no event wiring.
        /// </summary>
        internal virtual GroupBox GroupBox01
        {
            get
            {
                return this._GroupBox01;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GroupBox01 = value;
            }
        }

        /// <summary>
        /// Plain Panel slot. Assigning it neither attaches nor detaches anything.
        /// </summary>
        internal virtual Panel Panel02
        {
            get
            {
                return this._Panel02;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Panel02 = value;
            }
        }

        /// <summary>
        /// A ComboBox whose SelectedIndexChanged goes to MicrochipCheckBox_SelectedIndexChanged.
        /// WinForms raises this event when SelectedIndex is set from code as well as when the user
        /// picks an item. Filling, clearing or resetting the list while the handler is attached can
        /// therefore also run it.
        /// </summary>
        internal virtual ComboBox MicrochipCheckBox
        {
            get
            {
                return this._MicrochipCheckBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A single delegate is enough because only this one event is moved between the old
                // ComboBox and the new one.
                EventHandler handler = new EventHandler(this.MicrochipCheckBox_SelectedIndexChanged);
                if (this._MicrochipCheckBox != null)
                {
                    this._MicrochipCheckBox.SelectedIndexChanged -= handler;
                }
                this._MicrochipCheckBox = value;
                if (this._MicrochipCheckBox != null)
                {
                    this._MicrochipCheckBox.SelectedIndexChanged += handler;
                }
            }
        }

        /// <summary>
        /// Plain GroupBox slot. The stored control is returned as is by the getter.
        /// </summary>
        internal virtual GroupBox GroupBox05
        {
            get
            {
                return this._GroupBox05;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GroupBox05 = value;
            }
        }

        /// <summary>
        /// A RadioButton with two subscriptions that move together: PreviewKeyDown, raised before
        /// KeyDown while the control has focus, and CheckedChanged. A swap removes both from the
        /// old control before adding both to the new one.
        /// </summary>
        internal virtual RadioButton ActiveCheckBox2
        {
            get
            {
                return this._ActiveCheckBox2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // PreviewKeyDown needs its own delegate type, PreviewKeyDownEventHandler. It
                // therefore cannot share the EventHandler built for CheckedChanged.
                PreviewKeyDownEventHandler handler = new PreviewKeyDownEventHandler(this.ActiveCheckBox2_PreviewKeyDown);
                EventHandler handler2 = new EventHandler(this.ActiveCheckBox2_CheckedChanged);
                // Both removals sit under one null test, so an empty field skips them together. A
                // non-null old control loses both handlers.
                if (this._ActiveCheckBox2 != null)
                {
                    this._ActiveCheckBox2.PreviewKeyDown -= handler;
                    this._ActiveCheckBox2.CheckedChanged -= handler2;
                }
                this._ActiveCheckBox2 = value;
                if (this._ActiveCheckBox2 != null)
                {
                    this._ActiveCheckBox2.PreviewKeyDown += handler;
                    this._ActiveCheckBox2.CheckedChanged += handler2;
                }
            }
        }

        /// <summary>
        /// Same two-event pattern as ActiveCheckBox2, routed to BreedComboBox_PreviewKeyDown and
        /// BreedComboBox_CheckedChanged. Each event holds one handler from here, so the order of
        /// the two += lines does not affect when either handler runs.
        /// </summary>
        internal virtual RadioButton BreedComboBox
        {
            get
            {
                return this._BreedComboBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                PreviewKeyDownEventHandler handler = new PreviewKeyDownEventHandler(this.BreedComboBox_PreviewKeyDown);
                EventHandler handler2 = new EventHandler(this.BreedComboBox_CheckedChanged);
                if (this._BreedComboBox != null)
                {
                    this._BreedComboBox.PreviewKeyDown -= handler;
                    this._BreedComboBox.CheckedChanged -= handler2;
                }
                this._BreedComboBox = value;
                if (this._BreedComboBox != null)
                {
                    this._BreedComboBox.PreviewKeyDown += handler;
                    this._BreedComboBox.CheckedChanged += handler2;
                }
            }
        }

        /// <summary>
        /// RadioButton wired for PreviewKeyDown and CheckedChanged to the OptionRadio01 handlers.
        /// Its setter follows the same remove, store, add order.
        /// </summary>
        internal virtual RadioButton OptionRadio01
        {
            get
            {
                return this._OptionRadio01;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                PreviewKeyDownEventHandler handler = new PreviewKeyDownEventHandler(this.OptionRadio01_PreviewKeyDown);
                EventHandler handler2 = new EventHandler(this.OptionRadio01_CheckedChanged);
                if (this._OptionRadio01 != null)
                {
                    this._OptionRadio01.PreviewKeyDown -= handler;
                    this._OptionRadio01.CheckedChanged -= handler2;
                }
                this._OptionRadio01 = value;
                if (this._OptionRadio01 != null)
                {
                    this._OptionRadio01.PreviewKeyDown += handler;
                    this._OptionRadio01.CheckedChanged += handler2;
                }
            }
        }

        /// <summary>
        /// Same pairing for OptionRadio02. A null assignment strips both handlers from the previous
        /// control and attaches none.
        /// </summary>
        internal virtual RadioButton OptionRadio02
        {
            get
            {
                return this._OptionRadio02;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                PreviewKeyDownEventHandler handler = new PreviewKeyDownEventHandler(this.OptionRadio02_PreviewKeyDown);
                EventHandler handler2 = new EventHandler(this.OptionRadio02_CheckedChanged);
                if (this._OptionRadio02 != null)
                {
                    this._OptionRadio02.PreviewKeyDown -= handler;
                    this._OptionRadio02.CheckedChanged -= handler2;
                }
                this._OptionRadio02 = value;
                if (this._OptionRadio02 != null)
                {
                    this._OptionRadio02.PreviewKeyDown += handler;
                    this._OptionRadio02.CheckedChanged += handler2;
                }
            }
        }

        /// <summary>
        /// Plain GroupBox slot.
        /// </summary>
        internal virtual GroupBox GroupBox06
        {
            get
            {
                return this._GroupBox06;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GroupBox06 = value;
            }
        }

        /// <summary>
        /// OptionRadio03 and OptionRadio04 handle only CheckedChanged, unlike OptionRadio01 and
        /// OptionRadio02, which also receive PreviewKeyDown. Key previews on these two are not
        /// routed to the form.
        /// </summary>
        internal virtual RadioButton OptionRadio03
        {
            get
            {
                return this._OptionRadio03;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.OptionRadio03_CheckedChanged);
                if (this._OptionRadio03 != null)
                {
                    this._OptionRadio03.CheckedChanged -= handler;
                }
                this._OptionRadio03 = value;
                if (this._OptionRadio03 != null)
                {
                    this._OptionRadio03.CheckedChanged += handler;
                }
            }
        }

        /// <summary>
        /// Despite its type being RadioButton, this slot is wired exactly like the other
        /// single-event radio buttons, to GroupBox04_CheckedChanged.
        /// </summary>
        internal virtual RadioButton GroupBox04
        {
            get
            {
                return this._GroupBox04;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.GroupBox04_CheckedChanged);
                if (this._GroupBox04 != null)
                {
                    this._GroupBox04.CheckedChanged -= handler;
                }
                this._GroupBox04 = value;
                if (this._GroupBox04 != null)
                {
                    this._GroupBox04.CheckedChanged += handler;
                }
            }
        }

        /// <summary>
        /// CheckedChanged-only RadioButton. The handler runs on both the checking and the
        /// unchecking of this control.
        /// </summary>
        internal virtual RadioButton OptionRadio04
        {
            get
            {
                return this._OptionRadio04;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.OptionRadio04_CheckedChanged);
                if (this._OptionRadio04 != null)
                {
                    this._OptionRadio04.CheckedChanged -= handler;
                }
                this._OptionRadio04 = value;
                if (this._OptionRadio04 != null)
                {
                    this._OptionRadio04.CheckedChanged += handler;
                }
            }
        }

        /// <summary>
        /// Plain Label slot. The labels from here down carry no event wiring, so they can be
        /// replaced freely without leaving handlers behind.
        /// </summary>
        internal virtual Label Label01
        {
            get
            {
                return this._Label01;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label01 = value;
            }
        }

        internal virtual Label FormPanel08
        {
            get
            {
                return this._FormPanel08;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._FormPanel08 = value;
            }
        }

        internal virtual Label ButtonPanel
        {
            get
            {
                return this._ButtonPanel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ButtonPanel = value;
            }
        }

        /// <summary>
        /// Bare Label slot like its neighbours.
        /// </summary>
        internal virtual Label PhotoPanel
        {
            get
            {
                return this._PhotoPanel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._PhotoPanel = value;
            }
        }

        internal virtual Label ClearButton2
        {
            get
            {
                return this._ClearButton2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ClearButton2 = value;
            }
        }

        internal virtual Label Label02
        {
            get
            {
                return this._Label02;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label02 = value;
            }
        }

        internal virtual Label Label03
        {
            get
            {
                return this._Label03;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label03 = value;
            }
        }

        /// <summary>
        /// Plain Label slot. No Click or other event is subscribed through this property.
        /// </summary>
        internal virtual Label DeleteButton
        {
            get
            {
                return this._DeleteButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._DeleteButton = value;
            }
        }

        internal virtual Label BottomPanel
        {
            get
            {
                return this._BottomPanel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._BottomPanel = value;
            }
        }

        internal virtual Label CloseButton
        {
            get
            {
                return this._CloseButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._CloseButton = value;
            }
        }

        internal virtual Label HeaderPanel
        {
            get
            {
                return this._HeaderPanel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._HeaderPanel = value;
            }
        }

        /// <summary>
        /// Plain GroupBox slot.
        /// </summary>
        internal virtual GroupBox GroupBox07
        {
            get
            {
                return this._GroupBox07;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GroupBox07 = value;
            }
        }

        internal virtual Label Label04
        {
            get
            {
                return this._Label04;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label04 = value;
            }
        }

        internal virtual Label ContentPanel
        {
            get
            {
                return this._ContentPanel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ContentPanel = value;
            }
        }

        internal virtual Label ButtonPanel2
        {
            get
            {
                return this._ButtonPanel2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ButtonPanel2 = value;
            }
        }

        /// <summary>
        /// Plain Label slot with no handler attached by its setter.
        /// </summary>
        internal virtual Label ApplyButton
        {
            get
            {
                return this._ApplyButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ApplyButton = value;
            }
        }

        internal virtual Label BackToListButton
        {
            get
            {
                return this._BackToListButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._BackToListButton = value;
            }
        }

        internal virtual Label PhotoPanel2
        {
            get
            {
                return this._PhotoPanel2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._PhotoPanel2 = value;
            }
        }

        internal virtual Label Label05
        {
            get
            {
                return this._Label05;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label05 = value;
            }
        }

        /// <summary>
        /// A Button whose Click goes to ActionButton01_Click, with the same single-subscription
        /// guarantee as GroupBox02.
        /// </summary>
        internal virtual Button ActionButton01
        {
            get
            {
                return this._ActionButton01;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.ActionButton01_Click);
                if (this._ActionButton01 != null)
                {
                    this._ActionButton01.Click -= handler;
                }
                this._ActionButton01 = value;
                if (this._ActionButton01 != null)
                {
                    this._ActionButton01.Click += handler;
                }
            }
        }

        /// <summary>
        /// TextBox wired for five events at once: DoubleClick, KeyPress, Leave, TextChanged and
        /// Enter. TextChanged also fires when Text is assigned from code, so programmatic updates
        /// run TextBox01_TextChanged too.
        /// </summary>
        internal virtual TextBox TextBox01
        {
            get
            {
                return this._TextBox01;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // All five delegates are created up front so the same objects serve both the
                // removals from the old TextBox and the additions to the new one.
                EventHandler handler = new EventHandler(this.TextBox01_DoubleClick);
                KeyPressEventHandler handler2 = new KeyPressEventHandler(this.TextBox01_KeyPress);
                EventHandler handler3 = new EventHandler(this.TextBox01_Leave);
                EventHandler handler4 = new EventHandler(this.TextBox01_TextChanged);
                EventHandler handler5 = new EventHandler(this.TextBox01_Enter);
                // Every removal happens while the field still refers to the old TextBox. Moving
                // the field assignment above this block would detach from the new control instead
                // and leave the old one fully wired.
                if (this._TextBox01 != null)
                {
                    this._TextBox01.DoubleClick -= handler;
                    this._TextBox01.KeyPress -= handler2;
                    this._TextBox01.Leave -= handler3;
                    this._TextBox01.TextChanged -= handler4;
                    this._TextBox01.Enter -= handler5;
                }
                // Each event receives one handler from this setter, so the listing order of the
                // subscriptions does not change when any handler runs.
                this._TextBox01 = value;
                if (this._TextBox01 != null)
                {
                    this._TextBox01.DoubleClick += handler;
                    this._TextBox01.KeyPress += handler2;
                    this._TextBox01.Leave += handler3;
                    this._TextBox01.TextChanged += handler4;
                    this._TextBox01.Enter += handler5;
                }
            }
        }

        /// <summary>
        /// Three-event TextBox: TextChanged, Leave and Enter. Unlike TextBox01 and TextBox03 it has
        /// no KeyPress or DoubleClick handler, so keystrokes reach it without passing through a
        /// form handler.
        /// </summary>
        internal virtual TextBox TextBox02
        {
            get
            {
                return this._TextBox02;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.TextBox02_TextChanged);
                EventHandler handler2 = new EventHandler(this.TextBox02_Leave);
                EventHandler handler3 = new EventHandler(this.TextBox02_Enter);
                if (this._TextBox02 != null)
                {
                    this._TextBox02.TextChanged -= handler;
                    this._TextBox02.Leave -= handler2;
                    this._TextBox02.Enter -= handler3;
                }
                this._TextBox02 = value;
                if (this._TextBox02 != null)
                {
                    this._TextBox02.TextChanged += handler;
                    this._TextBox02.Leave += handler2;
                    this._TextBox02.Enter += handler3;
                }
            }
        }

        /// <summary>
        /// Same five-event set as TextBox01, routed to the TextBox03 methods. The two text boxes
        /// share no handler.
        /// </summary>
        internal virtual TextBox TextBox03
        {
            get
            {
                return this._TextBox03;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Enter and Leave bracket focus on this box, so TextBox03_Enter runs before any
                // typing and TextBox03_Leave runs once focus moves away.
                EventHandler handler = new EventHandler(this.TextBox03_DoubleClick);
                KeyPressEventHandler handler2 = new KeyPressEventHandler(this.TextBox03_KeyPress);
                EventHandler handler3 = new EventHandler(this.TextBox03_Leave);
                EventHandler handler4 = new EventHandler(this.TextBox03_TextChanged);
                EventHandler handler5 = new EventHandler(this.TextBox03_Enter);
                if (this._TextBox03 != null)
                {
                    this._TextBox03.DoubleClick -= handler;
                    this._TextBox03.KeyPress -= handler2;
                    this._TextBox03.Leave -= handler3;
                    this._TextBox03.TextChanged -= handler4;
                    this._TextBox03.Enter -= handler5;
                }
                this._TextBox03 = value;
                if (this._TextBox03 != null)
                {
                    this._TextBox03.DoubleClick += handler;
                    this._TextBox03.KeyPress += handler2;
                    this._TextBox03.Leave += handler3;
                    this._TextBox03.TextChanged += handler4;
                    this._TextBox03.Enter += handler5;
                }
            }
        }

        /// <summary>
        /// TextBox04 uses a different set: KeyPress, MouseDown, TextChanged, Validating and Enter.
        /// It is the only TextBox here subscribed to Validating and MouseDown.
        /// </summary>
        internal virtual TextBox TextBox04
        {
            get
            {
                return this._TextBox04;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler handler = new KeyPressEventHandler(this.TextBox04_KeyPress);
                MouseEventHandler handler2 = new MouseEventHandler(this.TextBox04_MouseDown);
                EventHandler handler3 = new EventHandler(this.TextBox04_TextChanged);
                // Validating takes a CancelEventHandler. WinForms raises it when focus leaves a
                // control with CausesValidation set, and setting e.Cancel in the handler keeps
                // focus in the box.
                CancelEventHandler handler4 = new CancelEventHandler(this.TextBox04_Validating);
                EventHandler handler5 = new EventHandler(this.TextBox04_Enter);
                // The five removals and five additions use matching delegates, so a swap neither
                // duplicates nor drops any of the five handlers.
                if (this._TextBox04 != null)
                {
                    this._TextBox04.KeyPress -= handler;
                    this._TextBox04.MouseDown -= handler2;
                    this._TextBox04.TextChanged -= handler3;
                    this._TextBox04.Validating -= handler4;
                    this._TextBox04.Enter -= handler5;
                }
                this._TextBox04 = value;
                if (this._TextBox04 != null)
                {
                    this._TextBox04.KeyPress += handler;
                    this._TextBox04.MouseDown += handler2;
                    this._TextBox04.TextChanged += handler3;
                    this._TextBox04.Validating += handler4;
                    this._TextBox04.Enter += handler5;
                }
            }
        }

        /// <summary>
        /// Plain Label slot.
        /// </summary>
        internal virtual Label DeleteButton2
        {
            get
            {
                return this._DeleteButton2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._DeleteButton2 = value;
            }
        }

        /// <summary>
        /// Button wired for Click to ActionButton02_Click, using the same remove, store, add order.
        /// </summary>
        internal virtual Button ActionButton02
        {
            get
            {
                return this._ActionButton02;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.ActionButton02_Click);
                if (this._ActionButton02 != null)
                {
                    this._ActionButton02.Click -= handler;
                }
                this._ActionButton02 = value;
                if (this._ActionButton02 != null)
                {
                    this._ActionButton02.Click += handler;
                }
            }
        }

        internal virtual Label BottomPanel2
        {
            get
            {
                return this._BottomPanel2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._BottomPanel2 = value;
            }
        }

        /// <summary>
        /// Bare Label slot. Nothing is wired when it is set.
        /// </summary>
        internal virtual Label ExportButton
        {
            get
            {
                return this._ExportButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ExportButton = value;
            }
        }

        internal virtual Label ClearButton
        {
            get
            {
                return this._ClearButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ClearButton = value;
            }
        }

        internal virtual Label ConfirmButton
        {
            get
            {
                return this._ConfirmButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ConfirmButton = value;
            }
        }

        /// <summary>
        /// Plain Label slot, stored and returned unchanged.
        /// </summary>
        internal virtual Label NewButton
        {
            get
            {
                return this._NewButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._NewButton = value;
            }
        }

        internal virtual Label EditButton
        {
            get
            {
                return this._EditButton;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._EditButton = value;
            }
        }

        internal virtual Label CloseButton2
        {
            get
            {
                return this._CloseButton2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._CloseButton2 = value;
            }
        }

        /// <summary>
        /// Plain Label slot. The labels through Label12 all follow this shape.
        /// </summary>
        internal virtual Label Label06
        {
            get
            {
                return this._Label06;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label06 = value;
            }
        }

        internal virtual Label Label07
        {
            get
            {
                return this._Label07;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label07 = value;
            }
        }

        internal virtual Label Label08
        {
            get
            {
                return this._Label08;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label08 = value;
            }
        }

        internal virtual Label Label09
        {
            get
            {
                return this._Label09;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label09 = value;
            }
        }

        internal virtual Label Label10
        {
            get
            {
                return this._Label10;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label10 = value;
            }
        }

        internal virtual Label Label11
        {
            get
            {
                return this._Label11;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label11 = value;
            }
        }

        internal virtual Label Label12
        {
            get
            {
                return this._Label12;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label12 = value;
            }
        }

        /// <summary>
        /// Typed as Button, so it raises Click rather than CheckedChanged. The setter routes that
        /// Click to ChoiceRadio01_Click.
        /// </summary>
        internal virtual Button ChoiceRadio01
        {
            get
            {
                return this._ChoiceRadio01;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.ChoiceRadio01_Click);
                if (this._ChoiceRadio01 != null)
                {
                    this._ChoiceRadio01.Click -= handler;
                }
                this._ChoiceRadio01 = value;
                if (this._ChoiceRadio01 != null)
                {
                    this._ChoiceRadio01.Click += handler;
                }
            }
        }

        /// <summary>
        /// Plain Panel slot.
        /// </summary>
        internal virtual Panel Panel03
        {
            get
            {
                return this._Panel03;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Panel03 = value;
            }
        }

        internal virtual Panel Panel04
        {
            get
            {
                return this._Panel04;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Panel04 = value;
            }
        }

        /// <summary>
        /// Plain Label slot.
        /// </summary>
        internal virtual Label Label13
        {
            get
            {
                return this._Label13;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label13 = value;
            }
        }

        internal virtual Label Label14
        {
            get
            {
                return this._Label14;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label14 = value;
            }
        }

        /// <summary>
        /// A System.Windows.Forms.Timer, since only that Timer is in scope, whose Tick goes to
        /// ActiveCheckBox_Tick. This Timer raises Tick through the UI thread's message loop, so the
        /// handler runs on the same thread as the controls.
        /// </summary>
        internal virtual Timer ActiveCheckBox
        {
            get
            {
                return this._ActiveCheckBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The setter only moves the Tick subscription and never touches Enabled or
                // Interval. A replaced Timer keeps running if it was enabled, but no longer calls
                // ActiveCheckBox_Tick.
                EventHandler handler = new EventHandler(this.ActiveCheckBox_Tick);
                if (this._ActiveCheckBox != null)
                {
                    this._ActiveCheckBox.Tick -= handler;
                }
                this._ActiveCheckBox = value;
                if (this._ActiveCheckBox != null)
                {
                    this._ActiveCheckBox.Tick += handler;
                }
            }
        }

        /// <summary>
        /// Plain Panel slot.
        /// </summary>
        internal virtual Panel Panel05
        {
            get
            {
                return this._Panel05;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Panel05 = value;
            }
        }

        /// <summary>
        /// Panel wired for VisibleChanged to Panel06_VisibleChanged. It is raised when this Panel's
        /// Visible value changes, whether set from code or through layout, so showing or hiding it
        /// runs the handler.
        /// </summary>
        internal virtual Panel Panel06
        {
            get
            {
                return this._Panel06;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // As with the other single-event slots, removal before assignment keeps exactly
                // one subscription on the current Panel and none on a replaced one.
                EventHandler handler = new EventHandler(this.Panel06_VisibleChanged);
                if (this._Panel06 != null)
                {
                    this._Panel06.VisibleChanged -= handler;
                }
                this._Panel06 = value;
                if (this._Panel06 != null)
                {
                    this._Panel06.VisibleChanged += handler;
                }
            }
        }

        /// <summary>
        /// Plain Label slot.
        /// </summary>
        internal virtual Label Label15
        {
            get
            {
                return this._Label15;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label15 = value;
            }
        }

        internal virtual Label Label16
        {
            get
            {
                return this._Label16;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label16 = value;
            }
        }

        /// <summary>
        /// Plain Panel slot.
        /// </summary>
        internal virtual Panel Panel07
        {
            get
            {
                return this._Panel07;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Panel07 = value;
            }
        }

        /// <summary>
        /// Plain Label slot. Label17 through Label21 have no event wiring.
        /// </summary>
        internal virtual Label Label17
        {
            get
            {
                return this._Label17;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label17 = value;
            }
        }

        internal virtual Label Label18
        {
            get
            {
                return this._Label18;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label18 = value;
            }
        }

        internal virtual Label Label19
        {
            get
            {
                return this._Label19;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label19 = value;
            }
        }

        internal virtual Label Label20
        {
            get
            {
                return this._Label20;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label20 = value;
            }
        }

        /// <summary>
        /// Last plain Label slot. Its setter, like every setter in this class, still takes the
        /// instance lock before storing the value.
        /// </summary>
        internal virtual Label Label21
        {
            get
            {
                return this._Label21;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label21 = value;
            }
        }
    }
}
