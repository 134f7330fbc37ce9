/*
 * Wraps each control of the consultation-history form in an internal virtual property over a
 * backing field, so that reading or replacing a control goes through one accessor. Most setters
 * only store the reference. The setters for HistoryLabel11, HistoryLabelEx5, HistoryTextBox2,
 * HistoryComboBox1, both grids, both drop-down buttons and buttons 1 to 11 also unhook the form's
 * event handlers from the old control and hook them to the new one, so the handlers always follow
 * whichever instance is assigned. Every setter is marked Synchronized, which locks on the form
 * instance; the getters take no lock.
 */
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;

namespace EvviZo
{
	public partial class FormConsultHistory : System.Windows.Forms.Form
	{
		/// <summary>
		/// Plain wrapper: the getter returns the field as is, and the setter only stores the new
		/// reference. Assigning a label here attaches no handler and does not add the label to any
		/// container.
		/// </summary>
		internal virtual System.Windows.Forms.Label HistoryLabel1 {
			get { return _HistoryLabel1; }
			// MethodImplOptions.Synchronized on an instance accessor takes a lock on this form
			// object for the length of the set, so two threads setting controls on the same form
			// run one after the other. Any other code that locks on the form waits on the same
			// lock.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel1 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel2 {
			get { return _HistoryLabel2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel2 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel3 {
			get { return _HistoryLabel3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel3 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel4 {
			get { return _HistoryLabel4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel4 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel5 {
			get { return _HistoryLabel5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel5 = value;
			}
		}

		/// <summary>
		/// Like the labels, this only stores the reference. Setting it does not move child controls
		/// into or out of the group box.
		/// </summary>
		internal virtual System.Windows.Forms.GroupBox HistoryGroupBox1 {
			get { return _HistoryGroupBox1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryGroupBox1 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel6 {
			get { return _HistoryLabel6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel6 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel7 {
			get { return _HistoryLabel7; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel7 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel8 {
			get { return _HistoryLabel8; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel8 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel9 {
			get { return _HistoryLabel9; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel9 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel10 {
			get { return _HistoryLabel10; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel10 = value;
			}
		}

		/// <summary>
		/// This label is one of the few whose setter wires events, so replacing it through this
		/// property moves its handlers to the new label.
		/// </summary>
		internal virtual System.Windows.Forms.Label HistoryLabel11 {
			get { return _HistoryLabel11; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				// The old label is unhooked first. Otherwise a label replaced here would still
				// call HideLabelToolTip and label_EnabledChanged, and it would keep delegates that
				// point back at this form.
				if (_HistoryLabel11 != null) {
					_HistoryLabel11.MouseLeave -= HideLabelToolTip;
					_HistoryLabel11.MouseEnter -= label_EnabledChanged;
				}

				_HistoryLabel11 = value;
				// Both branches test for null, so assigning null only unhooks the old label, and
				// the very first assignment only hooks.
				if (_HistoryLabel11 != null) {
					_HistoryLabel11.MouseLeave += HideLabelToolTip;
					// For this label, label_EnabledChanged is attached to MouseEnter and
					// HideLabelToolTip to MouseLeave, so the two handlers run as a pair as the
					// pointer crosses the label.
					_HistoryLabel11.MouseEnter += label_EnabledChanged;
				}
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel12 {
			get { return _HistoryLabel12; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel12 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel13 {
			get { return _HistoryLabel13; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel13 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel14 {
			get { return _HistoryLabel14; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel14 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel15 {
			get { return _HistoryLabel15; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel15 = value;
			}
		}

		/// <summary>
		/// Only the reference is stored; assigning a page here does not add it to or remove it from
		/// any docking tab control.
		/// </summary>
		internal virtual C1.Win.C1Command.C1DockingTabPage HistoryTabPage1 {
			get { return _HistoryTabPage1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryTabPage1 = value;
			}
		}

		/// <summary>
		/// This text box gets no handlers from its setter, unlike HistoryTextBox2 just below.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox HistoryTextBox1 {
			get { return _HistoryTextBox1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryTextBox1 = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox HistoryTextBox2 {
			get { return _HistoryTextBox2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				// All three date handlers are removed and added together, so the lists in the two
				// blocks must stay the same or a replaced box would keep a handler, or the new one
				// would miss it.
				if (_HistoryTextBox2 != null) {
					_HistoryTextBox2.KeyPress -= DateTextBox_KeyPress;
					_HistoryTextBox2.Leave -= DateTextBox_Leave;
					_HistoryTextBox2.Enter -= DateTextBox_Enter;
				}

				_HistoryTextBox2 = value;
				if (_HistoryTextBox2 != null) {
					// Enter and Leave fire as focus arrives and departs, and KeyPress fires for
					// each character key. All three go to the DateTextBox handlers for as long as
					// this instance is assigned.
					_HistoryTextBox2.KeyPress += DateTextBox_KeyPress;
					_HistoryTextBox2.Leave += DateTextBox_Leave;
					_HistoryTextBox2.Enter += DateTextBox_Enter;
				}
			}
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid HistoryGrid1 {
			get { return _HistoryGrid1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				// Only the current grid raises HistoryGrid1_SelChange; once a new grid is
				// assigned, selection changes in the old one no longer reach the form.
				if (_HistoryGrid1 != null) {
					_HistoryGrid1.SelChange -= HistoryGrid1_SelChange;
				}

				_HistoryGrid1 = value;
				if (_HistoryGrid1 != null) {
					_HistoryGrid1.SelChange += HistoryGrid1_SelChange;
				}
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel16 {
			get { return _HistoryLabel16; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel16 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel17 {
			get { return _HistoryLabel17; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel17 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel18 {
			get { return _HistoryLabel18; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel18 = value;
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton1 {
			get { return _HistoryButton1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				// Each wired button follows this shape: remove Click from the old button, store,
				// then add Click to the new one. The same order is repeated for the other buttons
				// with Click handlers below.
				if (_HistoryButton1 != null) {
					_HistoryButton1.Click -= HistoryButton1_Click;
				}

				_HistoryButton1 = value;
				if (_HistoryButton1 != null) {
					_HistoryButton1.Click += HistoryButton1_Click;
				}
			}
		}

		/// <summary>
		/// LabelEx properties other than HistoryLabelEx5 store the reference only and wire nothing.
		/// </summary>
		internal virtual LabelEx HistoryLabelEx1 {
			get { return _HistoryLabelEx1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabelEx1 = value;
			}
		}

		internal virtual LabelEx HistoryLabelEx2 {
			get { return _HistoryLabelEx2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabelEx2 = value;
			}
		}

		internal virtual LabelEx HistoryLabelEx3 {
			get { return _HistoryLabelEx3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabelEx3 = value;
			}
		}

		internal virtual LabelEx HistoryLabelEx4 {
			get { return _HistoryLabelEx4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabelEx4 = value;
			}
		}

		internal virtual LabelEx HistoryLabelEx5 {
			get { return _HistoryLabelEx5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				// HistoryLabelEx5 shares HideLabelToolTip and label_EnabledChanged with
				// HistoryLabel11. Those handlers therefore receive events from both controls, and
				// anything that must differ per control has to be decided from the sender.
				if (_HistoryLabelEx5 != null) {
					_HistoryLabelEx5.MouseLeave -= HideLabelToolTip;
					_HistoryLabelEx5.MouseEnter -= label_EnabledChanged;
				}

				_HistoryLabelEx5 = value;
				if (_HistoryLabelEx5 != null) {
					_HistoryLabelEx5.MouseLeave += HideLabelToolTip;
					_HistoryLabelEx5.MouseEnter += label_EnabledChanged;
				}
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel19 {
			get { return _HistoryLabel19; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel19 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel20 {
			get { return _HistoryLabel20; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel20 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel21 {
			get { return _HistoryLabel21; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel21 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel22 {
			get { return _HistoryLabel22; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel22 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel23 {
			get { return _HistoryLabel23; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel23 = value;
			}
		}

		/// <summary>
		/// No handlers are hooked here, so key and focus events of this text box do not reach the
		/// DateTextBox handlers through this property.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox HistoryTextBox3 {
			get { return _HistoryTextBox3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryTextBox3 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel24 {
			get { return _HistoryLabel24; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel24 = value;
			}
		}

		/// <summary>
		/// Panels are stored only; assigning one does not reparent it or its children.
		/// </summary>
		internal virtual System.Windows.Forms.Panel HistoryPanel1 {
			get { return _HistoryPanel1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryPanel1 = value;
			}
		}

		internal virtual System.Windows.Forms.ComboBox HistoryComboBox1 {
			get { return _HistoryComboBox1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				// HistoryComboBox1_Enter is bound to Enter, so it runs when the combo box gains
				// focus, not when its selection changes.
				if (_HistoryComboBox1 != null) {
					_HistoryComboBox1.Enter -= HistoryComboBox1_Enter;
				}

				_HistoryComboBox1 = value;
				if (_HistoryComboBox1 != null) {
					_HistoryComboBox1.Enter += HistoryComboBox1_Enter;
				}
			}
		}

		internal virtual System.Windows.Forms.Panel HistoryPanel2 {
			get { return _HistoryPanel2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryPanel2 = value;
			}
		}

		internal virtual LabelEx HistoryLabelEx6 {
			get { return _HistoryLabelEx6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabelEx6 = value;
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton2 {
			get { return _HistoryButton2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				// Same unhook-store-hook order as the other buttons, keeping exactly one Click
				// subscription on whichever instance is current.
				if (_HistoryButton2 != null) {
					_HistoryButton2.Click -= HistoryButton2_Click;
				}

				_HistoryButton2 = value;
				if (_HistoryButton2 != null) {
					_HistoryButton2.Click += HistoryButton2_Click;
				}
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton3 {
			get { return _HistoryButton3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_HistoryButton3 != null) {
					_HistoryButton3.Click -= HistoryButton3_Click;
				}

				_HistoryButton3 = value;
				if (_HistoryButton3 != null) {
					_HistoryButton3.Click += HistoryButton3_Click;
				}
			}
		}

		/// <summary>
		/// HistoryButton4_Click is tied to this property alone. If a different button were assigned
		/// without going through the setter, the handler would stay on the old one.
		/// </summary>
		internal virtual System.Windows.Forms.Button HistoryButton4 {
			get { return _HistoryButton4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_HistoryButton4 != null) {
					_HistoryButton4.Click -= HistoryButton4_Click;
				}

				_HistoryButton4 = value;
				if (_HistoryButton4 != null) {
					_HistoryButton4.Click += HistoryButton4_Click;
				}
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton5 {
			get { return _HistoryButton5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_HistoryButton5 != null) {
					_HistoryButton5.Click -= HistoryButton5_Click;
				}

				_HistoryButton5 = value;
				if (_HistoryButton5 != null) {
					_HistoryButton5.Click += HistoryButton5_Click;
				}
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel25 {
			get { return _HistoryLabel25; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel25 = value;
			}
		}

		internal virtual System.Windows.Forms.Panel HistoryPanel3 {
			get { return _HistoryPanel3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryPanel3 = value;
			}
		}

		internal virtual System.Windows.Forms.GroupBox HistoryGroupBox2 {
			get { return _HistoryGroupBox2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryGroupBox2 = value;
			}
		}

		/// <summary>
		/// For this drop-down button only MouseClick is hooked, not Click. HistoryDropDownButton2
		/// below hooks both.
		/// </summary>
		internal virtual DropDownButton HistoryDropDownButton1 {
			get { return _HistoryDropDownButton1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				// Removing before replacing keeps HistoryDropDownButton1_MouseClick from firing
				// for a control that is no longer the current one.
				if (_HistoryDropDownButton1 != null) {
					_HistoryDropDownButton1.MouseClick -= HistoryDropDownButton1_MouseClick;
				}

				_HistoryDropDownButton1 = value;
				if (_HistoryDropDownButton1 != null) {
					_HistoryDropDownButton1.MouseClick += HistoryDropDownButton1_MouseClick;
				}
			}
		}

		/// <summary>
		/// Buttons 6, 7 and 8 follow the same wiring, each to its own numbered Click handler.
		/// </summary>
		internal virtual System.Windows.Forms.Button HistoryButton6 {
			get { return _HistoryButton6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_HistoryButton6 != null) {
					_HistoryButton6.Click -= HistoryButton6_Click;
				}

				_HistoryButton6 = value;
				if (_HistoryButton6 != null) {
					_HistoryButton6.Click += HistoryButton6_Click;
				}
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton7 {
			get { return _HistoryButton7; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_HistoryButton7 != null) {
					_HistoryButton7.Click -= HistoryButton7_Click;
				}

				_HistoryButton7 = value;
				if (_HistoryButton7 != null) {
					_HistoryButton7.Click += HistoryButton7_Click;
				}
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton8 {
			get { return _HistoryButton8; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_HistoryButton8 != null) {
					_HistoryButton8.Click -= HistoryButton8_Click;
				}

				_HistoryButton8 = value;
				if (_HistoryButton8 != null) {
					_HistoryButton8.Click += HistoryButton8_Click;
				}
			}
		}

		internal virtual System.Windows.Forms.GroupBox HistoryGroupBox3 {
			get { return _HistoryGroupBox3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryGroupBox3 = value;
			}
		}

		/// <summary>
		/// PanelEx is stored like a plain panel, with no events hooked.
		/// </summary>
		internal virtual PanelEx HistoryPanelEx1 {
			get { return _HistoryPanelEx1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryPanelEx1 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel26 {
			get { return _HistoryLabel26; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel26 = value;
			}
		}

		/// <summary>
		/// HistoryButton9 and HistoryButton10 use the same Click wiring as the earlier buttons.
		/// </summary>
		internal virtual System.Windows.Forms.Button HistoryButton9 {
			get { return _HistoryButton9; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_HistoryButton9 != null) {
					_HistoryButton9.Click -= HistoryButton9_Click;
				}

				_HistoryButton9 = value;
				if (_HistoryButton9 != null) {
					_HistoryButton9.Click += HistoryButton9_Click;
				}
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel27 {
			get { return _HistoryLabel27; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel27 = value;
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton10 {
			get { return _HistoryButton10; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_HistoryButton10 != null) {
					_HistoryButton10.Click -= HistoryButton10_Click;
				}

				_HistoryButton10 = value;
				if (_HistoryButton10 != null) {
					_HistoryButton10.Click += HistoryButton10_Click;
				}
			}
		}

		internal virtual DropDownButton HistoryDropDownButton2 {
			get { return _HistoryDropDownButton2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				// Two handlers are managed here, and both the detach and attach blocks list them
				// in the same pairing. Changing one block without the other would leave a handler
				// on the old control or miss it on the new one.
				if (_HistoryDropDownButton2 != null) {
					_HistoryDropDownButton2.MouseClick -= HistoryDropDownButton2_MouseClick;
					_HistoryDropDownButton2.Click -= HistoryDropDownButton2_Click;
				}

				_HistoryDropDownButton2 = value;
				if (_HistoryDropDownButton2 != null) {
					_HistoryDropDownButton2.MouseClick += HistoryDropDownButton2_MouseClick;
					// Click is hooked in addition to MouseClick, so both
					// HistoryDropDownButton2_MouseClick and HistoryDropDownButton2_Click are
					// subscribed on the current instance.
					_HistoryDropDownButton2.Click += HistoryDropDownButton2_Click;
				}
			}
		}

		/// <summary>
		/// This grid carries the most wiring in the file: painting, mouse-down, and both sides of a
		/// selection change.
		/// </summary>
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid HistoryGrid2 {
			get { return _HistoryGrid2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				// All four grid handlers are detached from the old grid before the swap, so none
				// of them runs for a grid this form no longer exposes.
				if (_HistoryGrid2 != null) {
					_HistoryGrid2.Paint -= OverlayPaint;
					_HistoryGrid2.BeforeMouseDown -= Grid_BeforeMouseDown;
					_HistoryGrid2.BeforeSelChange -= GridRangeEvent;
					_HistoryGrid2.SelChange -= HistoryGrid2_SelChange;
				}

				_HistoryGrid2 = value;
				if (_HistoryGrid2 != null) {
					// OverlayPaint is on the grid's Paint event, so it draws each time the grid
					// repaints. Grid_BeforeMouseDown and GridRangeEvent run before the press and
					// before the selection moves, while HistoryGrid2_SelChange runs after the
					// selection has moved.
					_HistoryGrid2.Paint += OverlayPaint;
					_HistoryGrid2.BeforeMouseDown += Grid_BeforeMouseDown;
					_HistoryGrid2.BeforeSelChange += GridRangeEvent;
					_HistoryGrid2.SelChange += HistoryGrid2_SelChange;
				}
			}
		}

		internal virtual System.Windows.Forms.Panel HistoryPanel4 {
			get { return _HistoryPanel4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryPanel4 = value;
			}
		}

		/// <summary>
		/// Last of the wired buttons in this file; the same Click pattern applies.
		/// </summary>
		internal virtual System.Windows.Forms.Button HistoryButton11 {
			get { return _HistoryButton11; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_HistoryButton11 != null) {
					_HistoryButton11.Click -= HistoryButton11_Click;
				}

				_HistoryButton11 = value;
				if (_HistoryButton11 != null) {
					_HistoryButton11.Click += HistoryButton11_Click;
				}
			}
		}

		internal virtual System.Windows.Forms.Panel HistoryPanel5 {
			get { return _HistoryPanel5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryPanel5 = value;
			}
		}

		internal virtual System.Windows.Forms.GroupBox HistoryGroupBox4 {
			get { return _HistoryGroupBox4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryGroupBox4 = value;
			}
		}

		/// <summary>
		/// The check boxes attach no CheckedChanged handler through their setters, so state changes
		/// are not reported to the form by these properties.
		/// </summary>
		internal virtual System.Windows.Forms.CheckBox HistoryCheckBox1 {
			get { return _HistoryCheckBox1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryCheckBox1 = value;
			}
		}

		internal virtual System.Windows.Forms.CheckBox HistoryCheckBox2 {
			get { return _HistoryCheckBox2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryCheckBox2 = value;
			}
		}

		internal virtual System.Windows.Forms.CheckBox HistoryCheckBox3 {
			get { return _HistoryCheckBox3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryCheckBox3 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel28 {
			get { return _HistoryLabel28; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel28 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel29 {
			get { return _HistoryLabel29; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel29 = value;
			}
		}

		internal virtual System.Windows.Forms.GroupBox HistoryGroupBox5 {
			get { return _HistoryGroupBox5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryGroupBox5 = value;
			}
		}

		/// <summary>
		/// The radio buttons likewise only store the reference; no CheckedChanged handler is
		/// attached in these setters.
		/// </summary>
		internal virtual System.Windows.Forms.RadioButton HistoryRadioButton1 {
			get { return _HistoryRadioButton1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryRadioButton1 = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton HistoryRadioButton2 {
			get { return _HistoryRadioButton2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryRadioButton2 = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton HistoryRadioButton3 {
			get { return _HistoryRadioButton3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryRadioButton3 = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton HistoryRadioButton4 {
			get { return _HistoryRadioButton4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryRadioButton4 = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton HistoryRadioButton5 {
			get { return _HistoryRadioButton5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryRadioButton5 = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton HistoryRadioButton6 {
			get { return _HistoryRadioButton6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryRadioButton6 = value;
			}
		}

		/// <summary>
		/// Stored only, like the other panels.
		/// </summary>
		internal virtual System.Windows.Forms.Panel HistoryPanel6 {
			get { return _HistoryPanel6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryPanel6 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel30 {
			get { return _HistoryLabel30; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel30 = value;
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton12 {
			get { return _HistoryButton12; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryButton12 = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel31 {
			get { return _HistoryLabel31; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel31 = value;
			}
		}

		/// <summary>
		/// Same as HistoryTabPage1: storing the page does not place it in any tab control.
		/// </summary>
		internal virtual C1.Win.C1Command.C1DockingTabPage HistoryTabPage2 {
			get { return _HistoryTabPage2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryTabPage2 = value;
			}
		}

		internal virtual System.Windows.Forms.GroupBox HistoryGroupBox6 {
			get { return _HistoryGroupBox6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryGroupBox6 = value;
			}
		}

		/// <summary>
		/// Stored only; neither this box nor HistoryTextBox5 gets the date handlers that
		/// HistoryTextBox2 receives.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox HistoryTextBox4 {
			get { return _HistoryTextBox4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryTextBox4 = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox HistoryTextBox5 {
			get { return _HistoryTextBox5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryTextBox5 = value;
			}
		}

		/// <summary>
		/// Last control wrapper; like most labels it stores the reference and wires nothing.
		/// </summary>
		internal virtual System.Windows.Forms.Label HistoryLabel32 {
			get { return _HistoryLabel32; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_HistoryLabel32 = value;
			}
		}
	}
}
