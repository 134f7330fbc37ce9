/*
 * Declares the FormDM form's controls as properties and ties the form's event handlers to the
 * moment each control is assigned. Panels, labels, group boxes, a C1DockingTabPage and most combo
 * boxes, plus some check boxes and radio buttons, are plain auto-properties with no events wired
 * here. Each wrapped control sits in a Withevents_ backing field. Its setter locks the form
 * instance, unsubscribes the form's handler methods from the control it currently holds, stores
 * the new control and subscribes the same handlers to that one. The backing fields are the only
 * state these members share, and the handlers follow whichever control instance was last assigned
 * through the property.
 */
namespace EvviZo
{
	public partial class FormDM : System.Windows.Forms.Form
	{
		#region Windows フォーム デザイナーで生成されたコード
		/// <summary>
		/// Auto-properties like this one hold a control whose events the form does not subscribe to
		/// here. Assigning one stores the reference and does nothing else, so it can be swapped or
		/// set to null without any handler bookkeeping.
		/// </summary>
		internal virtual System.Windows.Forms.RadioButton OptionRadio1 { get; set; }
		internal virtual System.Windows.Forms.Panel LayoutPanel1 { get; set; }
		internal virtual System.Windows.Forms.Label CaptionLabel1 { get; set; }
		/// <summary>
		/// Backing field read by the ButtonPrimary getter and written inside its setter. Writing
		/// this field directly instead of through the property would store a button with no Click
		/// handler and leave the replaced button still wired.
		/// </summary>
		private System.Windows.Forms.Button Withevents_ButtonPrimary;
		/// <summary>
		/// Virtual, so a derived form can override it. An override that does not call this setter
		/// stores nothing in the backing field and connects no button to ButtonPrimary_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonPrimary {
			get {
				return Withevents_ButtonPrimary;
			}
			// Synchronized makes the setter hold a lock on the form instance for its whole body,
			// so two threads assigning this property cannot interleave their detach, store and
			// attach steps. The getter takes no lock, and other code that locks on the form object
			// contends with this setter.
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				// A new delegate is built on every set, yet removal still works. Delegates compare
				// equal when they name the same method on the same target, so this instance
				// matches the one added by the previous set, and the -= below finds it.
				System.EventHandler value_Click = new System.EventHandler(ButtonPrimary_Click);
				// The old button must be detached before the field is overwritten, because after
				// the assignment below no reference to it remains here. Without this step, a
				// replaced button would go on calling ButtonPrimary_Click when clicked.
				if ((Withevents_ButtonPrimary != null)) {
					Withevents_ButtonPrimary.Click -= value_Click;
				}
				// Worked case: assigning the same button twice runs detach and then attach, so it
				// gains no second copy of ButtonPrimary_Click, and one click still produces one
				// call.
				Withevents_ButtonPrimary = value;
				// This null check makes assigning null a pure detach. The old button loses its
				// handler, the field becomes null, and the getter returns null from then on.
				if ((Withevents_ButtonPrimary != null)) {
					Withevents_ButtonPrimary.Click += value_Click;
				}
			}
		}
		/// <summary>
		/// Same wrapper shape as ButtonPrimary, bound to ButtonSecondary2_Click. Click is raised by
		/// a mouse click, by keyboard activation of the focused button and by PerformClick, so the
		/// handler cannot tell from the event alone which of these happened.
		/// </summary>
		private System.Windows.Forms.Button Withevents_ButtonSecondary2;
		internal virtual System.Windows.Forms.Button ButtonSecondary2 {
			get {
				return Withevents_ButtonSecondary2;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_Click = new System.EventHandler(ButtonSecondary2_Click);
				if ((Withevents_ButtonSecondary2 != null)) {
					Withevents_ButtonSecondary2.Click -= value_Click;
				}
				Withevents_ButtonSecondary2 = value;
				if ((Withevents_ButtonSecondary2 != null)) {
					Withevents_ButtonSecondary2.Click += value_Click;
				}
			}
		}
		/// <summary>
		/// Backing field for the first text box that has handlers. Unlike the button wrappers, four
		/// event subscriptions hang off this one reference, and all four move together when the
		/// property is reassigned.
		/// </summary>
		private System.Windows.Forms.TextBox Withevents_InputTextBox1;
		internal virtual System.Windows.Forms.TextBox InputTextBox1 {
			get {
				return Withevents_InputTextBox1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				// All four delegates are created first so that the detach block and the attach
				// block use identical method and target pairs. If one block names a different
				// handler than the other, its removal silently misses and the old box keeps that
				// handler.
				System.EventHandler value_TextChanged = new System.EventHandler(InputTextBox1_TextChanged);
				// KeyPress uses its own delegate type, which carries KeyPressEventArgs. It is
				// raised for character keys before the character reaches Text, so TextChanged
				// follows only when the keystroke is not marked handled.
				System.Windows.Forms.KeyPressEventHandler value_KeyPress = new System.Windows.Forms.KeyPressEventHandler(InputTextBox1_KeyPress);
				// Enter is raised when focus arrives and Leave when it departs. For one visit to
				// the box the order is Enter, then any KeyPress and TextChanged pairs, then Leave.
				System.EventHandler value_Leave = new System.EventHandler(InputTextBox1_Leave);
				System.EventHandler value_Enter = new System.EventHandler(InputTextBox1_Enter);
				if ((Withevents_InputTextBox1 != null)) {
					Withevents_InputTextBox1.TextChanged -= value_TextChanged;
					Withevents_InputTextBox1.KeyPress -= value_KeyPress;
					Withevents_InputTextBox1.Leave -= value_Leave;
					Withevents_InputTextBox1.Enter -= value_Enter;
				}
				Withevents_InputTextBox1 = value;
				// With a null value the attach block is skipped, so setting InputTextBox1 to null
				// leaves the old box without any of the four handlers and attaches them nowhere.
				if ((Withevents_InputTextBox1 != null)) {
					// TextChanged is also raised when code assigns Text, not only when the user
					// types, so code that fills this box runs InputTextBox1_TextChanged as well.
					Withevents_InputTextBox1.TextChanged += value_TextChanged;
					Withevents_InputTextBox1.KeyPress += value_KeyPress;
					Withevents_InputTextBox1.Leave += value_Leave;
					Withevents_InputTextBox1.Enter += value_Enter;
				}
			}
		}
		/// <summary>
		/// Second text box wrapper, mirroring InputTextBox1 with its own InputTextBox2_ handlers. A
		/// change to either wrapper's event list must appear in both its detach block and its
		/// attach block to stay balanced.
		/// </summary>
		private System.Windows.Forms.TextBox Withevents_InputTextBox2;
		internal virtual System.Windows.Forms.TextBox InputTextBox2 {
			get {
				return Withevents_InputTextBox2;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_TextChanged = new System.EventHandler(InputTextBox2_TextChanged);
				System.Windows.Forms.KeyPressEventHandler value_KeyPress = new System.Windows.Forms.KeyPressEventHandler(InputTextBox2_KeyPress);
				System.EventHandler value_Leave = new System.EventHandler(InputTextBox2_Leave);
				System.EventHandler value_Enter = new System.EventHandler(InputTextBox2_Enter);
				if ((Withevents_InputTextBox2 != null)) {
					Withevents_InputTextBox2.TextChanged -= value_TextChanged;
					Withevents_InputTextBox2.KeyPress -= value_KeyPress;
					Withevents_InputTextBox2.Leave -= value_Leave;
					Withevents_InputTextBox2.Enter -= value_Enter;
				}
				Withevents_InputTextBox2 = value;
				if ((Withevents_InputTextBox2 != null)) {
					Withevents_InputTextBox2.TextChanged += value_TextChanged;
					Withevents_InputTextBox2.KeyPress += value_KeyPress;
					Withevents_InputTextBox2.Leave += value_Leave;
					Withevents_InputTextBox2.Enter += value_Enter;
				}
			}
		}
		/// <summary>
		/// A group box is a container. Radio buttons are mutually exclusive only with sibling radio
		/// buttons in the same container, so the parent each radio button ends up in decides which
		/// others it clears.
		/// </summary>
		internal virtual System.Windows.Forms.GroupBox FrameGroupBox1 { get; set; }
		/// <summary>
		/// CheckBox wrapper. CheckedChanged is raised whenever Checked actually changes, including
		/// when code sets it, so OptionCheckBox1_CheckedChanged runs for programmatic changes too.
		/// It is not raised when Checked is set to the value it already has.
		/// </summary>
		private System.Windows.Forms.CheckBox Withevents_OptionCheckBox1;
		internal virtual System.Windows.Forms.CheckBox OptionCheckBox1 {
			get {
				return Withevents_OptionCheckBox1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(OptionCheckBox1_CheckedChanged);
				if ((Withevents_OptionCheckBox1 != null)) {
					Withevents_OptionCheckBox1.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_OptionCheckBox1 = value;
				if ((Withevents_OptionCheckBox1 != null)) {
					Withevents_OptionCheckBox1.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		/// <summary>
		/// CheckBoxOption has no wrapper, so toggling it raises nothing that is wired through this
		/// declaration, and its state matters only where other code reads it.
		/// </summary>
		internal virtual System.Windows.Forms.CheckBox CheckBoxOption { get; set; }
		internal virtual System.Windows.Forms.GroupBox FrameGroupBox2 { get; set; }
		internal virtual System.Windows.Forms.GroupBox FrameGroupBox3 { get; set; }
		internal virtual System.Windows.Forms.GroupBox FrameGroupBox4 { get; set; }
		private System.Windows.Forms.CheckBox Withevents_CheckBoxSecond2;
		/// <summary>
		/// Reassignment example: with box A stored, setting box B removes
		/// CheckBoxSecond2_CheckedChanged from A and adds it to B. After that, ticking A calls
		/// nothing here, while ticking B calls the handler.
		/// </summary>
		internal virtual System.Windows.Forms.CheckBox CheckBoxSecond2 {
			get {
				return Withevents_CheckBoxSecond2;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(CheckBoxSecond2_CheckedChanged);
				if ((Withevents_CheckBoxSecond2 != null)) {
					Withevents_CheckBoxSecond2.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_CheckBoxSecond2 = value;
				if ((Withevents_CheckBoxSecond2 != null)) {
					Withevents_CheckBoxSecond2.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		private System.Windows.Forms.CheckBox Withevents_OptionCheckBox2;
		/// <summary>
		/// OptionCheckBox2 is wired to its own OptionCheckBox2_CheckedChanged and not to the
		/// OptionCheckBox1 handler, so the two boxes report changes to separate methods even though
		/// their names pair up.
		/// </summary>
		internal virtual System.Windows.Forms.CheckBox OptionCheckBox2 {
			get {
				return Withevents_OptionCheckBox2;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(OptionCheckBox2_CheckedChanged);
				if ((Withevents_OptionCheckBox2 != null)) {
					Withevents_OptionCheckBox2.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_OptionCheckBox2 = value;
				if ((Withevents_OptionCheckBox2 != null)) {
					Withevents_OptionCheckBox2.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		private System.Windows.Forms.CheckBox Withevents_CheckBoxFourth;
		/// <summary>
		/// The CheckBoxFourth and CheckBoxFifth setters lock the same form instance, so assigning
		/// one waits if another thread is partway through setting the other, even though their
		/// fields are unrelated.
		/// </summary>
		internal virtual System.Windows.Forms.CheckBox CheckBoxFourth {
			get {
				return Withevents_CheckBoxFourth;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(CheckBoxFourth_CheckedChanged);
				if ((Withevents_CheckBoxFourth != null)) {
					Withevents_CheckBoxFourth.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_CheckBoxFourth = value;
				if ((Withevents_CheckBoxFourth != null)) {
					Withevents_CheckBoxFourth.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		private System.Windows.Forms.CheckBox Withevents_CheckBoxFifth;
		internal virtual System.Windows.Forms.CheckBox CheckBoxFifth {
			get {
				return Withevents_CheckBoxFifth;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(CheckBoxFifth_CheckedChanged);
				if ((Withevents_CheckBoxFifth != null)) {
					Withevents_CheckBoxFifth.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_CheckBoxFifth = value;
				if ((Withevents_CheckBoxFifth != null)) {
					Withevents_CheckBoxFifth.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		/// <summary>
		/// Most combo boxes here are plain auto-properties. In this file, ComboBoxNinth is the only
		/// one that subscribes to a selection event.
		/// </summary>
		internal virtual System.Windows.Forms.ComboBox ChoiceComboBox1 { get; set; }
		internal virtual System.Windows.Forms.Label CaptionLabel2 { get; set; }
		internal virtual System.Windows.Forms.Label LabelThird { get; set; }
		internal virtual System.Windows.Forms.GroupBox GroupBoxFifth { get; set; }
		internal virtual System.Windows.Forms.RadioButton OptionRadio2 { get; set; }
		/// <summary>
		/// A docking tab page from the C1Command library, declared like the other auto-properties
		/// with no event wiring.
		/// </summary>
		internal virtual C1.Win.C1Command.C1DockingTabPage DockingTabPage { get; set; }
		internal virtual System.Windows.Forms.GroupBox FrameGroupBox5 { get; set; }
		internal virtual System.Windows.Forms.GroupBox FrameGroupBox6 { get; set; }
		internal virtual System.Windows.Forms.ComboBox ComboBoxSecond { get; set; }
		internal virtual System.Windows.Forms.Label CaptionLabel3 { get; set; }
		internal virtual System.Windows.Forms.Panel LayoutPanel2 { get; set; }
		internal virtual System.Windows.Forms.Label CaptionLabel4 { get; set; }
		private System.Windows.Forms.Button Withevents_ButtonThird;
		/// <summary>
		/// In the button wrappers, the handler is fixed by the method named in the delegate
		/// construction inside the setter, here ButtonThird_Click. Pointing the button at another
		/// method means changing that one expression, which serves both the removal and the
		/// addition.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonThird {
			get {
				return Withevents_ButtonThird;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_Click = new System.EventHandler(ButtonThird_Click);
				if ((Withevents_ButtonThird != null)) {
					Withevents_ButtonThird.Click -= value_Click;
				}
				Withevents_ButtonThird = value;
				if ((Withevents_ButtonThird != null)) {
					Withevents_ButtonThird.Click += value_Click;
				}
			}
		}
		private System.Windows.Forms.Button Withevents_ActionButton1;
		/// <summary>
		/// ActionButton1 follows the same pattern. Because each wrapper tracks only its own field,
		/// storing one Button object in two button properties gives it two Click handlers, one from
		/// each property.
		/// </summary>
		internal virtual System.Windows.Forms.Button ActionButton1 {
			get {
				return Withevents_ActionButton1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_Click = new System.EventHandler(ActionButton1_Click);
				if ((Withevents_ActionButton1 != null)) {
					Withevents_ActionButton1.Click -= value_Click;
				}
				Withevents_ActionButton1 = value;
				if ((Withevents_ActionButton1 != null)) {
					Withevents_ActionButton1.Click += value_Click;
				}
			}
		}
		private System.Windows.Forms.TextBox Withevents_TextBoxThird;
		/// <summary>
		/// TextBoxThird uses the four-event text box pattern. Its handler names are spelled out in
		/// this setter rather than derived from the property name, so renaming the property alone
		/// leaves them unchanged.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox TextBoxThird {
			get {
				return Withevents_TextBoxThird;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_TextChanged = new System.EventHandler(TextBoxThird_TextChanged);
				System.Windows.Forms.KeyPressEventHandler value_KeyPress = new System.Windows.Forms.KeyPressEventHandler(TextBoxThird_KeyPress);
				System.EventHandler value_Leave = new System.EventHandler(TextBoxThird_Leave);
				System.EventHandler value_Enter = new System.EventHandler(TextBoxThird_Enter);
				if ((Withevents_TextBoxThird != null)) {
					Withevents_TextBoxThird.TextChanged -= value_TextChanged;
					Withevents_TextBoxThird.KeyPress -= value_KeyPress;
					Withevents_TextBoxThird.Leave -= value_Leave;
					Withevents_TextBoxThird.Enter -= value_Enter;
				}
				Withevents_TextBoxThird = value;
				if ((Withevents_TextBoxThird != null)) {
					Withevents_TextBoxThird.TextChanged += value_TextChanged;
					Withevents_TextBoxThird.KeyPress += value_KeyPress;
					Withevents_TextBoxThird.Leave += value_Leave;
					Withevents_TextBoxThird.Enter += value_Enter;
				}
			}
		}
		private System.Windows.Forms.TextBox Withevents_InputTextBox3;
		/// <summary>
		/// Worked case for the four-event wrapper: assigning the same box again removes all four
		/// handlers and adds them back. Each event still has one subscription from this property,
		/// not two.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox InputTextBox3 {
			get {
				return Withevents_InputTextBox3;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_TextChanged = new System.EventHandler(InputTextBox3_TextChanged);
				System.Windows.Forms.KeyPressEventHandler value_KeyPress = new System.Windows.Forms.KeyPressEventHandler(InputTextBox3_KeyPress);
				System.EventHandler value_Leave = new System.EventHandler(InputTextBox3_Leave);
				System.EventHandler value_Enter = new System.EventHandler(InputTextBox3_Enter);
				if ((Withevents_InputTextBox3 != null)) {
					Withevents_InputTextBox3.TextChanged -= value_TextChanged;
					Withevents_InputTextBox3.KeyPress -= value_KeyPress;
					Withevents_InputTextBox3.Leave -= value_Leave;
					Withevents_InputTextBox3.Enter -= value_Enter;
				}
				Withevents_InputTextBox3 = value;
				if ((Withevents_InputTextBox3 != null)) {
					Withevents_InputTextBox3.TextChanged += value_TextChanged;
					Withevents_InputTextBox3.KeyPress += value_KeyPress;
					Withevents_InputTextBox3.Leave += value_Leave;
					Withevents_InputTextBox3.Enter += value_Enter;
				}
			}
		}
		internal virtual System.Windows.Forms.GroupBox FrameGroupBox7 { get; set; }
		private System.Windows.Forms.CheckBox Withevents_CheckBoxSixth2;
		/// <summary>
		/// CheckBoxSixth2 is wired, but CheckBoxSeventh, declared just after it, is not. Toggling
		/// the latter raises nothing handled through these declarations.
		/// </summary>
		internal virtual System.Windows.Forms.CheckBox CheckBoxSixth2 {
			get {
				return Withevents_CheckBoxSixth2;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(CheckBoxSixth2_CheckedChanged);
				if ((Withevents_CheckBoxSixth2 != null)) {
					Withevents_CheckBoxSixth2.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_CheckBoxSixth2 = value;
				if ((Withevents_CheckBoxSixth2 != null)) {
					Withevents_CheckBoxSixth2.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		internal virtual System.Windows.Forms.CheckBox CheckBoxSeventh { get; set; }
		/// <summary>
		/// OptionRadio3 and OptionRadio4 carry no handler. They can still change when a wired radio
		/// button in the same container is checked, because the control clears them without any
		/// code here.
		/// </summary>
		internal virtual System.Windows.Forms.RadioButton OptionRadio3 { get; set; }
		internal virtual System.Windows.Forms.RadioButton OptionRadio4 { get; set; }
		internal virtual System.Windows.Forms.Panel LayoutPanel3 { get; set; }
		private System.Windows.Forms.RadioButton Withevents_OptionRadio5;
		/// <summary>
		/// RadioButton wrapper. CheckedChanged is raised both when this button becomes checked and
		/// when another button in its container takes the check away, so
		/// OptionRadio5_CheckedChanged runs in both cases. Reading Checked inside the handler tells
		/// them apart.
		/// </summary>
		internal virtual System.Windows.Forms.RadioButton OptionRadio5 {
			get {
				return Withevents_OptionRadio5;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(OptionRadio5_CheckedChanged);
				if ((Withevents_OptionRadio5 != null)) {
					Withevents_OptionRadio5.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_OptionRadio5 = value;
				if ((Withevents_OptionRadio5 != null)) {
					Withevents_OptionRadio5.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		private System.Windows.Forms.RadioButton Withevents_RadioButtonSixth;
		/// <summary>
		/// Each radio wrapper binds a different handler method. When two wired buttons share a
		/// container, one selection change runs two different methods: the one for the button being
		/// cleared and the one for the button being checked.
		/// </summary>
		internal virtual System.Windows.Forms.RadioButton RadioButtonSixth {
			get {
				return Withevents_RadioButtonSixth;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(RadioButtonSixth_CheckedChanged);
				if ((Withevents_RadioButtonSixth != null)) {
					Withevents_RadioButtonSixth.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_RadioButtonSixth = value;
				if ((Withevents_RadioButtonSixth != null)) {
					Withevents_RadioButtonSixth.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		private System.Windows.Forms.RadioButton Withevents_OptionRadio6;
		/// <summary>
		/// OptionRadio6 and OptionRadio7 follow the same single-event radio pattern. Where a
		/// wrapper appears among the declarations has no effect on wiring, which depends only on
		/// whether its setter subscribes a handler.
		/// </summary>
		internal virtual System.Windows.Forms.RadioButton OptionRadio6 {
			get {
				return Withevents_OptionRadio6;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(OptionRadio6_CheckedChanged);
				if ((Withevents_OptionRadio6 != null)) {
					Withevents_OptionRadio6.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_OptionRadio6 = value;
				if ((Withevents_OptionRadio6 != null)) {
					Withevents_OptionRadio6.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		private System.Windows.Forms.RadioButton Withevents_OptionRadio7;
		internal virtual System.Windows.Forms.RadioButton OptionRadio7 {
			get {
				return Withevents_OptionRadio7;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(OptionRadio7_CheckedChanged);
				if ((Withevents_OptionRadio7 != null)) {
					Withevents_OptionRadio7.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_OptionRadio7 = value;
				if ((Withevents_OptionRadio7 != null)) {
					Withevents_OptionRadio7.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		internal virtual System.Windows.Forms.Panel LayoutPanel4 { get; set; }
		private System.Windows.Forms.Button Withevents_ButtonFifth;
		/// <summary>
		/// ButtonFifth and ButtonSixth are separate wrappers bound to ButtonFifth_Click and
		/// ButtonSixth_Click. Reassigning one has no effect on the other's subscriptions.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonFifth {
			get {
				return Withevents_ButtonFifth;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_Click = new System.EventHandler(ButtonFifth_Click);
				if ((Withevents_ButtonFifth != null)) {
					Withevents_ButtonFifth.Click -= value_Click;
				}
				Withevents_ButtonFifth = value;
				if ((Withevents_ButtonFifth != null)) {
					Withevents_ButtonFifth.Click += value_Click;
				}
			}
		}
		private System.Windows.Forms.Button Withevents_ButtonSixth;
		internal virtual System.Windows.Forms.Button ButtonSixth {
			get {
				return Withevents_ButtonSixth;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_Click = new System.EventHandler(ButtonSixth_Click);
				if ((Withevents_ButtonSixth != null)) {
					Withevents_ButtonSixth.Click -= value_Click;
				}
				Withevents_ButtonSixth = value;
				if ((Withevents_ButtonSixth != null)) {
					Withevents_ButtonSixth.Click += value_Click;
				}
			}
		}
		private System.Windows.Forms.RadioButton Withevents_OptionRadio8;
		/// <summary>
		/// OptionRadio8 is wired, and RadioButtonTenth and OptionRadio9 below use the same pattern
		/// despite their mixed naming schemes. Each handler name matches its own property name.
		/// </summary>
		internal virtual System.Windows.Forms.RadioButton OptionRadio8 {
			get {
				return Withevents_OptionRadio8;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(OptionRadio8_CheckedChanged);
				if ((Withevents_OptionRadio8 != null)) {
					Withevents_OptionRadio8.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_OptionRadio8 = value;
				if ((Withevents_OptionRadio8 != null)) {
					Withevents_OptionRadio8.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		private System.Windows.Forms.RadioButton Withevents_RadioButtonTenth;
		internal virtual System.Windows.Forms.RadioButton RadioButtonTenth {
			get {
				return Withevents_RadioButtonTenth;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(RadioButtonTenth_CheckedChanged);
				if ((Withevents_RadioButtonTenth != null)) {
					Withevents_RadioButtonTenth.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_RadioButtonTenth = value;
				if ((Withevents_RadioButtonTenth != null)) {
					Withevents_RadioButtonTenth.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		private System.Windows.Forms.RadioButton Withevents_OptionRadio9;
		internal virtual System.Windows.Forms.RadioButton OptionRadio9 {
			get {
				return Withevents_OptionRadio9;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(OptionRadio9_CheckedChanged);
				if ((Withevents_OptionRadio9 != null)) {
					Withevents_OptionRadio9.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_OptionRadio9 = value;
				if ((Withevents_OptionRadio9 != null)) {
					Withevents_OptionRadio9.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		/// <summary>
		/// CheckBoxEighth is an unwired check box placed among wired radio buttons. Its Checked
		/// value changes nothing that is handled here.
		/// </summary>
		internal virtual System.Windows.Forms.CheckBox CheckBoxEighth { get; set; }
		private System.Windows.Forms.RadioButton Withevents_OptionRadio10;
		/// <summary>
		/// Null example: after OptionRadio10 is set to null, OptionRadio10_CheckedChanged is
		/// detached from the old button and the getter returns null, so reading
		/// OptionRadio10.Checked would then throw a NullReferenceException.
		/// </summary>
		internal virtual System.Windows.Forms.RadioButton OptionRadio10 {
			get {
				return Withevents_OptionRadio10;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(OptionRadio10_CheckedChanged);
				if ((Withevents_OptionRadio10 != null)) {
					Withevents_OptionRadio10.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_OptionRadio10 = value;
				if ((Withevents_OptionRadio10 != null)) {
					Withevents_OptionRadio10.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		private System.Windows.Forms.RadioButton Withevents_OptionRadio11;
		/// <summary>
		/// OptionRadio11 and OptionRadio12 repeat the pattern. The lock taken by the setter covers
		/// only the swap of handlers and the field, not any later event the control raises.
		/// </summary>
		internal virtual System.Windows.Forms.RadioButton OptionRadio11 {
			get {
				return Withevents_OptionRadio11;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(OptionRadio11_CheckedChanged);
				if ((Withevents_OptionRadio11 != null)) {
					Withevents_OptionRadio11.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_OptionRadio11 = value;
				if ((Withevents_OptionRadio11 != null)) {
					Withevents_OptionRadio11.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		private System.Windows.Forms.RadioButton Withevents_OptionRadio12;
		internal virtual System.Windows.Forms.RadioButton OptionRadio12 {
			get {
				return Withevents_OptionRadio12;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(OptionRadio12_CheckedChanged);
				if ((Withevents_OptionRadio12 != null)) {
					Withevents_OptionRadio12.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_OptionRadio12 = value;
				if ((Withevents_OptionRadio12 != null)) {
					Withevents_OptionRadio12.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		/// <summary>
		/// These labels are display-only declarations with no event subscriptions, as are the label
		/// groups further down.
		/// </summary>
		internal virtual System.Windows.Forms.Label CaptionLabel5 { get; set; }
		internal virtual System.Windows.Forms.Label CaptionLabel6 { get; set; }
		internal virtual System.Windows.Forms.Label LabelEighth { get; set; }
		internal virtual System.Windows.Forms.Label CaptionLabel7 { get; set; }
		internal virtual System.Windows.Forms.ComboBox ChoiceComboBox2 { get; set; }
		internal virtual System.Windows.Forms.ComboBox ComboBoxFourth { get; set; }
		internal virtual System.Windows.Forms.ComboBox ChoiceComboBox3 { get; set; }
		internal virtual System.Windows.Forms.ComboBox ComboBoxSixth { get; set; }
		internal virtual System.Windows.Forms.ComboBox ComboBoxSeventh { get; set; }
		internal virtual System.Windows.Forms.ComboBox ComboBoxEighth { get; set; }
		private System.Windows.Forms.ComboBox Withevents_ComboBoxNinth;
		/// <summary>
		/// ComboBoxNinth follows the same detach, store and attach order as the other wrappers,
		/// with a single event.
		/// </summary>
		internal virtual System.Windows.Forms.ComboBox ComboBoxNinth {
			get {
				return Withevents_ComboBoxNinth;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				// SelectedIndexChanged is raised when SelectedIndex changes, whether the user
				// picks an item or code sets SelectedIndex or SelectedItem.
				// ComboBoxNinth_SelectedIndexChanged can therefore run during code that fills or
				// resets the box, including when the index becomes -1 for no selection.
				System.EventHandler value_SelectedIndexChanged = new System.EventHandler(ComboBoxNinth_SelectedIndexChanged);
				if ((Withevents_ComboBoxNinth != null)) {
					Withevents_ComboBoxNinth.SelectedIndexChanged -= value_SelectedIndexChanged;
				}
				Withevents_ComboBoxNinth = value;
				if ((Withevents_ComboBoxNinth != null)) {
					Withevents_ComboBoxNinth.SelectedIndexChanged += value_SelectedIndexChanged;
				}
			}
		}
		internal virtual System.Windows.Forms.Label CaptionLabel8 { get; set; }
		private System.Windows.Forms.RadioButton Withevents_OptionRadio13;
		/// <summary>
		/// Worked case, assuming these three buttons share a container: switching from
		/// OptionRadio13 to OptionRadio14 raises OptionRadio13_CheckedChanged with Checked false
		/// and OptionRadio14_CheckedChanged with Checked true. OptionRadio15_CheckedChanged is not
		/// raised.
		/// </summary>
		internal virtual System.Windows.Forms.RadioButton OptionRadio13 {
			get {
				return Withevents_OptionRadio13;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(OptionRadio13_CheckedChanged);
				if ((Withevents_OptionRadio13 != null)) {
					Withevents_OptionRadio13.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_OptionRadio13 = value;
				if ((Withevents_OptionRadio13 != null)) {
					Withevents_OptionRadio13.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		private System.Windows.Forms.RadioButton Withevents_OptionRadio14;
		internal virtual System.Windows.Forms.RadioButton OptionRadio14 {
			get {
				return Withevents_OptionRadio14;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(OptionRadio14_CheckedChanged);
				if ((Withevents_OptionRadio14 != null)) {
					Withevents_OptionRadio14.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_OptionRadio14 = value;
				if ((Withevents_OptionRadio14 != null)) {
					Withevents_OptionRadio14.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		private System.Windows.Forms.RadioButton Withevents_OptionRadio15;
		internal virtual System.Windows.Forms.RadioButton OptionRadio15 {
			get {
				return Withevents_OptionRadio15;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(OptionRadio15_CheckedChanged);
				if ((Withevents_OptionRadio15 != null)) {
					Withevents_OptionRadio15.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_OptionRadio15 = value;
				if ((Withevents_OptionRadio15 != null)) {
					Withevents_OptionRadio15.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		/// <summary>
		/// More display labels. Like every auto-property here, replacing one does not detach
		/// anything from the previous instance, because nothing was attached.
		/// </summary>
		internal virtual System.Windows.Forms.Label CaptionLabel9 { get; set; }
		internal virtual System.Windows.Forms.Label CaptionLabel10 { get; set; }
		internal virtual System.Windows.Forms.Label LabelThirteenth { get; set; }
		internal virtual System.Windows.Forms.Label LabelFourteenth { get; set; }
		private System.Windows.Forms.RadioButton Withevents_OptionRadio16;
		/// <summary>
		/// OptionRadio16 and OptionRadio17 end the region. A newly wired control needs its own
		/// backing field and a setter that builds the delegate, detaches it from the stored
		/// control, stores the new value and attaches it, plus a matching handler method on the
		/// form.
		/// </summary>
		internal virtual System.Windows.Forms.RadioButton OptionRadio16 {
			get {
				return Withevents_OptionRadio16;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(OptionRadio16_CheckedChanged);
				if ((Withevents_OptionRadio16 != null)) {
					Withevents_OptionRadio16.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_OptionRadio16 = value;
				if ((Withevents_OptionRadio16 != null)) {
					Withevents_OptionRadio16.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		private System.Windows.Forms.RadioButton Withevents_OptionRadio17;
		internal virtual System.Windows.Forms.RadioButton OptionRadio17 {
			get {
				return Withevents_OptionRadio17;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler value_CheckedChanged = new System.EventHandler(OptionRadio17_CheckedChanged);
				if ((Withevents_OptionRadio17 != null)) {
					Withevents_OptionRadio17.CheckedChanged -= value_CheckedChanged;
				}
				Withevents_OptionRadio17 = value;
				if ((Withevents_OptionRadio17 != null)) {
					Withevents_OptionRadio17.CheckedChanged += value_CheckedChanged;
				}
			}
		}
		#endregion
	}
}
