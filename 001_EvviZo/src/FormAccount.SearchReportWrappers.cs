/*
 * Exposes the form's controls, timers and grid as properties whose setters keep event
 * subscriptions in step with whichever instance is currently stored. Each setter that carries
 * events builds delegates to the form's handlers, unsubscribes them from the control the field
 * still holds, stores the new value, and subscribes them to it when it is not null, so the
 * handlers follow the field rather than any one object. Setters are marked Synchronized, which for
 * instance members locks on the form object itself, while getters read the field with no lock.
 * Eight drop-down buttons share one pair of handlers, so those handlers are reached from several
 * controls. The remaining properties only store and return their field.
 */
namespace EvviZo {
    public partial class FormAccount : global::System.Windows.Forms.Form {
        /// <summary>
        /// Tick is routed to timer_Tick, which is a separate method from the Timer_Tick used by
        /// IdleTimer. The two names differ only in letter case, so exchanging them silently swaps
        /// what each timer does. A Windows Forms Timer raises Tick through the form's message loop
        /// on the thread that owns the form, so the handler can update controls directly.
        /// </summary>
        internal virtual global::System.Windows.Forms.Timer AutoRefreshTimer {
            get {
                return _AutoRefreshTimer;
            }
            // Synchronized on an instance accessor holds a lock on this form object for the whole
            // setter. Two assignments therefore cannot interleave their detach and attach steps,
            // and any other code that locks on the form waits meanwhile. The getter has no such
            // attribute and returns the field without locking.
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                // A new delegate is built on every call, yet removing it from the old timer still
                // works, because delegates with the same target and method compare equal and so
                // match the one attached by an earlier call.
                global::System.EventHandler value2 = new global::System.EventHandler(this.timer_Tick);
                // The old timer must be detached before the field is overwritten. Once the field
                // points elsewhere the old instance is no longer reachable here, and it would go
                // on calling timer_Tick on every tick.
                if (_AutoRefreshTimer != null) {
                    this._AutoRefreshTimer.Tick -= value2;
                }
                // Example: assigning the same timer twice removes the handler and then adds it
                // back, leaving one subscription rather than two. Assigning null detaches the old
                // timer and attaches nothing, so no tick reaches timer_Tick until a timer is
                // stored again.
                _AutoRefreshTimer = value;
                if (_AutoRefreshTimer != null) {
                    this._AutoRefreshTimer.Tick += value2;
                }
            }
        }
        
        /// <summary>
        /// Nothing is subscribed here, so replacing the label needs no cleanup and only changes
        /// which instance later reads through this property return.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label PageTitleLabel {
            get {
                return _PageTitleLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _PageTitleLabel = value;
            }
        }
        
        /// <summary>
        /// Holds a Button whatever its name suggests, and routes its Click to 閉じるボタン_Click.
        /// Replacing the button moves that handler to the new instance and removes it from the old
        /// one.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button ChoiceRadio02 {
            get {
                return _ChoiceRadio02;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value2 = new global::System.EventHandler(this.閉じるボタン_Click);
                if (_ChoiceRadio02 != null) {
                    this._ChoiceRadio02.Click -= value2;
                }
                _ChoiceRadio02 = value;
                if (_ChoiceRadio02 != null) {
                    this._ChoiceRadio02.Click += value2;
                }
            }
        }
        
        /// <summary>
        /// This property and ChoiceRadio01 below both hold Panels and only store the reference;
        /// neither wires events.
        /// </summary>
        internal virtual global::System.Windows.Forms.Panel ListPanel {
            get {
                return _ListPanel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ListPanel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Panel ChoiceRadio01 {
            get {
                return _ChoiceRadio01;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ChoiceRadio01 = value;
            }
        }
        
        /// <summary>
        /// This label and the ones that follow up to _1_帳票指定 are plain accessors. They attach no
        /// handlers, so swapping any of them cannot leave a stale subscription behind.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label NameLabel2 {
            get {
                return _NameLabel2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _NameLabel2 = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label PhoneLabel2 {
            get {
                return _PhoneLabel2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _PhoneLabel2 = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label BirthLabel {
            get {
                return _BirthLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _BirthLabel = value;
            }
        }
        
        /// <summary>
        /// Plain Panel accessor; the setter takes the form lock but wires nothing.
        /// </summary>
        internal virtual global::System.Windows.Forms.Panel _1_帳票指定 {
            get {
                return __1_帳票指定;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                __1_帳票指定 = value;
            }
        }
        
        /// <summary>
        /// Same detach, store, attach sequence as AutoRefreshTimer, but the handler is Timer_Tick.
        /// Each timer has its own subscription, so replacing one through its property leaves the
        /// other timer's subscription untouched.
        /// </summary>
        internal virtual global::System.Windows.Forms.Timer IdleTimer {
            get {
                return _IdleTimer;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                // Built fresh on each call; equality by target and method lets the removal below
                // find the instance an earlier call attached.
                global::System.EventHandler value2 = new global::System.EventHandler(this.Timer_Tick);
                if (_IdleTimer != null) {
                    this._IdleTimer.Tick -= value2;
                }
                // With null the old IdleTimer ends detached and nothing new is attached.
                _IdleTimer = value;
                if (_IdleTimer != null) {
                    this._IdleTimer.Tick += value2;
                }
            }
        }
        
        /// <summary>
        /// Plain label accessors continue here through StatusLabel2, apart from the two panel
        /// accessors mixed among them. None of them subscribes to anything.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label GenderLabel2 {
            get {
                return _GenderLabel2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _GenderLabel2 = value;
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
        
        internal virtual global::System.Windows.Forms.Label ColorLabel2 {
            get {
                return _ColorLabel2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ColorLabel2 = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label WeightLabel2 {
            get {
                return _WeightLabel2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _WeightLabel2 = value;
            }
        }
        
        /// <summary>
        /// Panel accessor with no event wiring.
        /// </summary>
        internal virtual global::System.Windows.Forms.Panel _2_印刷区分選択 {
            get {
                return __2_印刷区分選択;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                __2_印刷区分選択 = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label OwnerLabel {
            get {
                return _OwnerLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _OwnerLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label AddressLabel2 {
            get {
                return _AddressLabel2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _AddressLabel2 = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label EmailLabel {
            get {
                return _EmailLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _EmailLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label MemoLabel2 {
            get {
                return _MemoLabel2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _MemoLabel2 = value;
            }
        }
        
        /// <summary>
        /// Holds a Panel and only stores the reference.
        /// </summary>
        internal virtual global::System.Windows.Forms.Panel ChoiceRadio04 {
            get {
                return _ChoiceRadio04;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ChoiceRadio04 = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label ChipLabel {
            get {
                return _ChipLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ChipLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label VetLabel {
            get {
                return _VetLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _VetLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label RegisteredLabel {
            get {
                return _RegisteredLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _RegisteredLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label SpeciesLabel3 {
            get {
                return _SpeciesLabel3;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _SpeciesLabel3 = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label AgeLabel2 {
            get {
                return _AgeLabel2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _AgeLabel2 = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label TypeLabel {
            get {
                return _TypeLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _TypeLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label NoteLabel2 {
            get {
                return _NoteLabel2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _NoteLabel2 = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label StatusLabel2 {
            get {
                return _StatusLabel2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _StatusLabel2 = value;
            }
        }
        
        /// <summary>
        /// Three handlers named for 科目名 are attached: KeyPress for typed characters, and Enter and
        /// Leave for focus gained and lost. KeyPress is raised only for keys that produce a
        /// character, so arrows and function keys never reach 科目名_KeyPress. All three are moved
        /// together, so a replaced box never keeps one of them alone.
        /// </summary>
        internal virtual global::System.Windows.Forms.TextBox SearchTextBox {
            get {
                return _SearchTextBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.Windows.Forms.KeyPressEventHandler value2 = new global::System.Windows.Forms.KeyPressEventHandler(this.科目名_KeyPress);
                global::System.EventHandler value3 = new global::System.EventHandler(this.科目名_Leave);
                global::System.EventHandler value4 = new global::System.EventHandler(this.科目名_Enter);
                // The null check covers the first assignment, when no box is stored yet and there
                // is nothing to detach.
                if (_SearchTextBox != null) {
                    this._SearchTextBox.KeyPress -= value2;
                    this._SearchTextBox.Leave -= value3;
                    this._SearchTextBox.Enter -= value4;
                }
                _SearchTextBox = value;
                // Text the new box already holds raised no events before this point, since the
                // handlers are attached only after the field is set.
                if (_SearchTextBox != null) {
                    this._SearchTextBox.KeyPress += value2;
                    this._SearchTextBox.Leave += value3;
                    this._SearchTextBox.Enter += value4;
                }
            }
        }
        
        /// <summary>
        /// Panel accessor; this one and ButtonPanel3 below wire nothing.
        /// </summary>
        internal virtual global::System.Windows.Forms.Panel _1_詳細欄 {
            get {
                return __1_詳細欄;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                __1_詳細欄 = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Panel ButtonPanel3 {
            get {
                return _ButtonPanel3;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ButtonPanel3 = value;
            }
        }
        
        /// <summary>
        /// Holds a TextBox despite its name. TextChanged is raised for Text set from code as well
        /// as for typing, so code that fills this box while loading data also runs
        /// _分類名_TextChanged. Enter and Leave bracket the time the box has focus.
        /// </summary>
        internal virtual global::System.Windows.Forms.TextBox GroupBox02 {
            get {
                return _GroupBox02;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value2 = new global::System.EventHandler(this._分類名_Leave);
                global::System.EventHandler value3 = new global::System.EventHandler(this._分類名_Enter);
                global::System.EventHandler value4 = new global::System.EventHandler(this._分類名_TextChanged);
                // All three subscriptions are removed from the old box before the field changes,
                // so it stops reporting focus and text changes to this form.
                if (_GroupBox02 != null) {
                    this._GroupBox02.Leave -= value2;
                    this._GroupBox02.Enter -= value3;
                    this._GroupBox02.TextChanged -= value4;
                }
                _GroupBox02 = value;
                if (_GroupBox02 != null) {
                    this._GroupBox02.Leave += value2;
                    this._GroupBox02.Enter += value3;
                    this._GroupBox02.TextChanged += value4;
                }
            }
        }
        
        /// <summary>
        /// Also a TextBox, wired to the DNO handlers in the same way as GroupBox02. Assigning Text
        /// from code here runs DNO_TextChanged, so code that fills the box from within that handler
        /// raises the event again.
        /// </summary>
        internal virtual global::System.Windows.Forms.TextBox GroupBox03 {
            get {
                return _GroupBox03;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value2 = new global::System.EventHandler(this.DNO_Leave);
                global::System.EventHandler value3 = new global::System.EventHandler(this.DNO_Enter);
                global::System.EventHandler value4 = new global::System.EventHandler(this.DNO_TextChanged);
                if (_GroupBox03 != null) {
                    this._GroupBox03.Leave -= value2;
                    this._GroupBox03.Enter -= value3;
                    this._GroupBox03.TextChanged -= value4;
                }
                _GroupBox03 = value;
                if (_GroupBox03 != null) {
                    this._GroupBox03.Leave += value2;
                    this._GroupBox03.Enter += value3;
                    this._GroupBox03.TextChanged += value4;
                }
            }
        }
        
        /// <summary>
        /// MouseClick goes to Allbuttons_Click with MouseEventArgs, and Click goes to _金種計選択_Click
        /// with plain EventArgs. Both are attached, so anything that raises the two events for one
        /// click runs both handlers, and code in either must allow for the other having run.
        /// </summary>
        internal virtual global::EvviZo.DropDownButton _金種計選択 {
            get {
                return __金種計選択;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.Windows.Forms.MouseEventHandler value2 = new global::System.Windows.Forms.MouseEventHandler(this.Allbuttons_Click);
                global::System.EventHandler value3 = new global::System.EventHandler(this._金種計選択_Click);
                if (__金種計選択 != null) {
                    this.__金種計選択.MouseClick -= value2;
                    this.__金種計選択.Click -= value3;
                }
                __金種計選択 = value;
                if (__金種計選択 != null) {
                    this.__金種計選択.MouseClick += value2;
                    this.__金種計選択.Click += value3;
                }
            }
        }
        
        /// <summary>
        /// Wired to the same two handlers as _金種計選択 rather than to handlers of its own. Any
        /// behaviour that should differ per button has to come from the sender argument those
        /// handlers receive.
        /// </summary>
        internal virtual global::EvviZo.DropDownButton 売上品目計選択 {
            get {
                return _売上品目計選択;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.Windows.Forms.MouseEventHandler value2 = new global::System.Windows.Forms.MouseEventHandler(this.Allbuttons_Click);
                global::System.EventHandler value3 = new global::System.EventHandler(this._金種計選択_Click);
                if (_売上品目計選択 != null) {
                    this._売上品目計選択.MouseClick -= value2;
                    this._売上品目計選択.Click -= value3;
                }
                _売上品目計選択 = value;
                if (_売上品目計選択 != null) {
                    this._売上品目計選択.MouseClick += value2;
                    this._売上品目計選択.Click += value3;
                }
            }
        }
        
        /// <summary>
        /// Third DropDownButton sharing Allbuttons_Click and _金種計選択_Click; the pattern repeats for
        /// every DropDownButton through ActiveCheckBox2.
        /// </summary>
        internal virtual global::EvviZo.DropDownButton ColorDropDown {
            get {
                return _ColorDropDown;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                // These delegates equal the ones the other drop-down setters build, but each
                // control keeps its own subscription list, so detaching here affects only this
                // button.
                global::System.Windows.Forms.MouseEventHandler value2 = new global::System.Windows.Forms.MouseEventHandler(this.Allbuttons_Click);
                global::System.EventHandler value3 = new global::System.EventHandler(this._金種計選択_Click);
                if (_ColorDropDown != null) {
                    this._ColorDropDown.MouseClick -= value2;
                    this._ColorDropDown.Click -= value3;
                }
                _ColorDropDown = value;
                if (_ColorDropDown != null) {
                    this._ColorDropDown.MouseClick += value2;
                    this._ColorDropDown.Click += value3;
                }
            }
        }
        
        /// <summary>
        /// Declared as a DropDownButton, not a CheckBox, so code must use it as that type; it
        /// shares the common pair of handlers.
        /// </summary>
        internal virtual global::EvviZo.DropDownButton MicrochipCheckBox {
            get {
                return _MicrochipCheckBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.Windows.Forms.MouseEventHandler value2 = new global::System.Windows.Forms.MouseEventHandler(this.Allbuttons_Click);
                global::System.EventHandler value3 = new global::System.EventHandler(this._金種計選択_Click);
                if (_MicrochipCheckBox != null) {
                    this._MicrochipCheckBox.MouseClick -= value2;
                    this._MicrochipCheckBox.Click -= value3;
                }
                _MicrochipCheckBox = value;
                if (_MicrochipCheckBox != null) {
                    this._MicrochipCheckBox.MouseClick += value2;
                    this._MicrochipCheckBox.Click += value3;
                }
            }
        }
        
        /// <summary>
        /// Another DropDownButton on the shared pair of handlers; replacing it moves both
        /// subscriptions to the new instance.
        /// </summary>
        internal virtual global::EvviZo.DropDownButton AdoptedCheckBox {
            get {
                return _AdoptedCheckBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.Windows.Forms.MouseEventHandler value2 = new global::System.Windows.Forms.MouseEventHandler(this.Allbuttons_Click);
                global::System.EventHandler value3 = new global::System.EventHandler(this._金種計選択_Click);
                if (_AdoptedCheckBox != null) {
                    this._AdoptedCheckBox.MouseClick -= value2;
                    this._AdoptedCheckBox.Click -= value3;
                }
                _AdoptedCheckBox = value;
                if (_AdoptedCheckBox != null) {
                    this._AdoptedCheckBox.MouseClick += value2;
                    this._AdoptedCheckBox.Click += value3;
                }
            }
        }
        
        /// <summary>
        /// Shares the same pair of handlers; assigning null leaves no subscription on the old
        /// button.
        /// </summary>
        internal virtual global::EvviZo.DropDownButton AgeDropDown {
            get {
                return _AgeDropDown;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.Windows.Forms.MouseEventHandler value2 = new global::System.Windows.Forms.MouseEventHandler(this.Allbuttons_Click);
                global::System.EventHandler value3 = new global::System.EventHandler(this._金種計選択_Click);
                if (_AgeDropDown != null) {
                    this._AgeDropDown.MouseClick -= value2;
                    this._AgeDropDown.Click -= value3;
                }
                _AgeDropDown = value;
                if (_AgeDropDown != null) {
                    this._AgeDropDown.MouseClick += value2;
                    this._AgeDropDown.Click += value3;
                }
            }
        }
        
        /// <summary>
        /// DropDownButton on the shared handlers, like the others above it.
        /// </summary>
        internal virtual global::EvviZo.DropDownButton ArchivedCheckBox {
            get {
                return _ArchivedCheckBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.Windows.Forms.MouseEventHandler value2 = new global::System.Windows.Forms.MouseEventHandler(this.Allbuttons_Click);
                global::System.EventHandler value3 = new global::System.EventHandler(this._金種計選択_Click);
                if (_ArchivedCheckBox != null) {
                    this._ArchivedCheckBox.MouseClick -= value2;
                    this._ArchivedCheckBox.Click -= value3;
                }
                _ArchivedCheckBox = value;
                if (_ArchivedCheckBox != null) {
                    this._ArchivedCheckBox.MouseClick += value2;
                    this._ArchivedCheckBox.Click += value3;
                }
            }
        }
        
        /// <summary>
        /// Distinct from ActiveCheckBox further down, which is a real CheckBox wired to
        /// CheckedChanged. This one is the eighth DropDownButton on the shared click handlers.
        /// </summary>
        internal virtual global::EvviZo.DropDownButton ActiveCheckBox2 {
            get {
                return _ActiveCheckBox2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.Windows.Forms.MouseEventHandler value2 = new global::System.Windows.Forms.MouseEventHandler(this.Allbuttons_Click);
                global::System.EventHandler value3 = new global::System.EventHandler(this._金種計選択_Click);
                if (_ActiveCheckBox2 != null) {
                    this._ActiveCheckBox2.MouseClick -= value2;
                    this._ActiveCheckBox2.Click -= value3;
                }
                _ActiveCheckBox2 = value;
                if (_ActiveCheckBox2 != null) {
                    this._ActiveCheckBox2.MouseClick += value2;
                    this._ActiveCheckBox2.Click += value3;
                }
            }
        }
        
        /// <summary>
        /// This label and the two panels that follow only store references.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label PostalLabel {
            get {
                return _PostalLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _PostalLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Panel ChoiceRadio07 {
            get {
                return _ChoiceRadio07;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ChoiceRadio07 = value;
            }
        }
        
        /// <summary>
        /// Holds a Panel despite the name, so text cannot be read from it as from a TextBox.
        /// </summary>
        internal virtual global::System.Windows.Forms.Panel AccountNameTextBox {
            get {
                return _AccountNameTextBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _AccountNameTextBox = value;
            }
        }
        
        /// <summary>
        /// The grid's DoubleClick is routed to FG_DoubleClick. Replacing the grid detaches the
        /// handler from the old one, so a grid still shown after the swap no longer reacts to
        /// double-clicks through this form.
        /// </summary>
        internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid RecordGrid {
            get {
                return _RecordGrid;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value2 = new global::System.EventHandler(this.FG_DoubleClick);
                if (this._RecordGrid != null) {
                    this._RecordGrid.DoubleClick -= value2;
                }
                _RecordGrid = value;
                if (this._RecordGrid != null) {
                    this._RecordGrid.DoubleClick += value2;
                }
            }
        }
        
        /// <summary>
        /// Uses MouseEnter and MouseLeave, the pointer hover events, not the focus events Enter and
        /// Leave the text boxes use. XP_Enter and XP_Leave therefore run as the pointer crosses
        /// into and out of the label's bounds.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label HintLabel2 {
            get {
                return _HintLabel2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value2 = new global::System.EventHandler(this.XP_Leave);
                global::System.EventHandler value3 = new global::System.EventHandler(this.XP_Enter);
                if (_HintLabel2 != null) {
                    this._HintLabel2.MouseLeave -= value2;
                    this._HintLabel2.MouseEnter -= value3;
                }
                _HintLabel2 = value;
                if (_HintLabel2 != null) {
                    this._HintLabel2.MouseLeave += value2;
                    this._HintLabel2.MouseEnter += value3;
                }
            }
        }
        
        /// <summary>
        /// This label and DateLabel2 and TimeLabel below are plain accessors with no events.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label ReferenceLabel {
            get {
                return _ReferenceLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ReferenceLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label DateLabel2 {
            get {
                return _DateLabel2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _DateLabel2 = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label TimeLabel {
            get {
                return _TimeLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _TimeLabel = value;
            }
        }
        
        /// <summary>
        /// Holds a TextBox wired only to focus events: _検索対象日From_Enter when it gains focus and
        /// _検索対象日From_Leave when focus moves away, by keyboard or by a click elsewhere. Text
        /// changes raise nothing here.
        /// </summary>
        internal virtual global::System.Windows.Forms.TextBox GroupBox04 {
            get {
                return _GroupBox04;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value2 = new global::System.EventHandler(this._検索対象日From_Leave);
                global::System.EventHandler value3 = new global::System.EventHandler(this._検索対象日From_Enter);
                if (_GroupBox04 != null) {
                    this._GroupBox04.Leave -= value2;
                    this._GroupBox04.Enter -= value3;
                }
                _GroupBox04 = value;
                if (_GroupBox04 != null) {
                    this._GroupBox04.Leave += value2;
                    this._GroupBox04.Enter += value3;
                }
            }
        }
        
        /// <summary>
        /// Paired with GroupBox04 but wired to the _検索対象日To handlers, so exchanging the controls
        /// assigned to these two properties exchanges which handlers each box drives.
        /// </summary>
        internal virtual global::System.Windows.Forms.TextBox FilterTextBox {
            get {
                return _FilterTextBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value2 = new global::System.EventHandler(this._検索対象日To_Leave);
                global::System.EventHandler value3 = new global::System.EventHandler(this._検索対象日To_Enter);
                if (_FilterTextBox != null) {
                    this._FilterTextBox.Leave -= value2;
                    this._FilterTextBox.Enter -= value3;
                }
                _FilterTextBox = value;
                if (_FilterTextBox != null) {
                    this._FilterTextBox.Leave += value2;
                    this._FilterTextBox.Enter += value3;
                }
            }
        }
        
        /// <summary>
        /// Declaring CancelButton here hides the inherited Form property of the same name. Code in
        /// this class reads this Button, while code holding the form as a Form still sees the
        /// inherited property. Its Click runs _PageDown_Click.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button CancelButton {
            get {
                return _CancelButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value2 = new global::System.EventHandler(this._PageDown_Click);
                if (_CancelButton != null) {
                    this._CancelButton.Click -= value2;
                }
                _CancelButton = value;
                if (_CancelButton != null) {
                    this._CancelButton.Click += value2;
                }
            }
        }
        
        /// <summary>
        /// Click runs _PageUP_Click and mirrors CancelButton's wiring; the pair of buttons is wired
        /// independently.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button _PageUP {
            get {
                return __PageUP;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value2 = new global::System.EventHandler(this._PageUP_Click);
                if (__PageUP != null) {
                    this.__PageUP.Click -= value2;
                }
                __PageUP = value;
                if (__PageUP != null) {
                    this.__PageUP.Click += value2;
                }
            }
        }
        
        /// <summary>
        /// Click runs 計算書_Click. A Button also raises Click when activated from the keyboard or
        /// through PerformClick, so the handler runs for those too.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button AddButton {
            get {
                return _AddButton;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value2 = new global::System.EventHandler(this.計算書_Click);
                if (_AddButton != null) {
                    this._AddButton.Click -= value2;
                }
                _AddButton = value;
                if (_AddButton != null) {
                    this._AddButton.Click += value2;
                }
            }
        }
        
        /// <summary>
        /// Holds a GroupBox despite its name and wires nothing.
        /// </summary>
        internal virtual global::System.Windows.Forms.GroupBox BreedComboBox {
            get {
                return _BreedComboBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _BreedComboBox = value;
            }
        }
        
        /// <summary>
        /// CheckedChanged runs _Check地区別_CheckedChanged whenever Checked changes, including when it
        /// is set from code. Setting it to the value it already has raises nothing.
        /// </summary>
        internal virtual global::System.Windows.Forms.CheckBox ActiveCheckBox {
            get {
                return _ActiveCheckBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value2 = new global::System.EventHandler(this._Check地区別_CheckedChanged);
                if (_ActiveCheckBox != null) {
                    this._ActiveCheckBox.CheckedChanged -= value2;
                }
                _ActiveCheckBox = value;
                if (_ActiveCheckBox != null) {
                    this._ActiveCheckBox.CheckedChanged += value2;
                }
            }
        }
        
        /// <summary>
        /// Plain label accessors run from here to CaptionLabel. None of them subscribes to events,
        /// so they can be replaced at any time without leaving handlers on old instances.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label UnitLabel2 {
            get {
                return _UnitLabel2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _UnitLabel2 = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label QuantityLabel {
            get {
                return _QuantityLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _QuantityLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label TotalLabel {
            get {
                return _TotalLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _TotalLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label DiscountLabel {
            get {
                return _DiscountLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _DiscountLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label TaxLabel {
            get {
                return _TaxLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _TaxLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label SubtotalLabel {
            get {
                return _SubtotalLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _SubtotalLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label ShippingLabel {
            get {
                return _ShippingLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ShippingLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label GrandTotalLabel {
            get {
                return _GrandTotalLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _GrandTotalLabel = value;
            }
        }
        
        /// <summary>
        /// Plain accessor; the setter takes the form lock only to store the reference.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label BalanceLabel {
            get {
                return _BalanceLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _BalanceLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label CreditLabel {
            get {
                return _CreditLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _CreditLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label DebitLabel {
            get {
                return _DebitLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _DebitLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label OpeningLabel {
            get {
                return _OpeningLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _OpeningLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label ClosingLabel {
            get {
                return _ClosingLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ClosingLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label ReferenceNoLabel {
            get {
                return _ReferenceNoLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ReferenceNoLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label InvoiceLabel {
            get {
                return _InvoiceLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _InvoiceLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label ReceiptLabel {
            get {
                return _ReceiptLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ReceiptLabel = value;
            }
        }
        
        /// <summary>
        /// Plain accessor like its neighbours.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label ChargeLabel {
            get {
                return _ChargeLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ChargeLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label PaymentLabel {
            get {
                return _PaymentLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _PaymentLabel = value;
            }
        }
        
        internal virtual global::System.Windows.Forms.Label RemarkLabel {
            get {
                return _RemarkLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _RemarkLabel = value;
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
        
        /// <summary>
        /// Last label in this run; plain accessor.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label CaptionLabel {
            get {
                return _CaptionLabel;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _CaptionLabel = value;
            }
        }
        
        /// <summary>
        /// Holds a Panel and wires nothing.
        /// </summary>
        internal virtual global::System.Windows.Forms.Panel ActionButton02 {
            get {
                return _ActionButton02;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _ActionButton02 = value;
            }
        }
        
        /// <summary>
        /// Click runs _BTN印刷_Click. Because the delegate is removed from the old button before the
        /// field changes, a replaced button stops triggering it.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button _BTN印刷 {
            get {
                return __BTN印刷;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                global::System.EventHandler value2 = new global::System.EventHandler(this._BTN印刷_Click);
                if (__BTN印刷 != null) {
                    this.__BTN印刷.Click -= value2;
                }
                __BTN印刷 = value;
                if (__BTN印刷 != null) {
                    this.__BTN印刷.Click += value2;
                }
            }
        }
        
        /// <summary>
        /// Click runs _検索ボタン_Click. Button.Click is raised for mouse clicks, for Space or Enter
        /// while the button has focus, and for PerformClick, so the handler runs for all of these.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button _検索ボタン {
            get {
                return __検索ボタン;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                // A fresh delegate equal to the one attached earlier, which lets the removal below
                // find it on the old button.
                global::System.EventHandler value2 = new global::System.EventHandler(this._検索ボタン_Click);
                if (__検索ボタン != null) {
                    this.__検索ボタン.Click -= value2;
                }
                __検索ボタン = value;
                if (__検索ボタン != null) {
                    this.__検索ボタン.Click += value2;
                }
            }
        }
    }
}
