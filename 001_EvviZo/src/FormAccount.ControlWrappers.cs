/*
 * Exposes the form's controls and one timer through internal virtual properties, each reading and
 * writing a private backing field of the partial FormAccount class. Most setters only swap the
 * reference. Those for buttons, check boxes, radio buttons, a combo box, two clickable labels and
 * two text boxes also move this form's own event handlers from the old control to the new one.
 * Every setter carries MethodImplOptions.Synchronized, so assignments on one form instance run one
 * at a time under a lock on that instance; getters take no lock. Events get connected by assigning
 * a control through its property, since a control written straight into a backing field receives
 * no handlers from this code.
 */
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using C1.Win.C1Sizer;

namespace EvviZo
{
	public partial class FormAccount : Form
	{
		/// <summary>
		/// Returns the Panel held in the backing field. The setter only replaces the reference and
		/// attaches no handlers, so nothing on the old or new panel changes when it runs.
		/// </summary>
		internal virtual Panel CloseButton
		{
			get
			{
				Panel result = this._pnl_pt;
				return result;
			}
			// Synchronized makes the runtime hold a lock on this form instance for the whole
			// setter, the same lock every setter in this class takes, so two assignments cannot
			// interleave. It does not move the call onto the UI thread.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_pt = value;
			}
		}

		/// <summary>
		/// Wraps a GroupBox with a plain get and set; no events are wired here.
		/// </summary>
		internal virtual GroupBox ChoiceRadio02
		{
			get
			{
				GroupBox result = this._GroupBox8;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._GroupBox8 = value;
			}
		}

		internal virtual Label TitleLabel2
		{
			get
			{
				Label result = this._lbl_pt;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_pt = value;
			}
		}

		/// <summary>
		/// The value is a Timer, which the System.Windows.Forms using resolves to the WinForms
		/// timer. This setter wires none of its events, so swapping the timer neither starts it nor
		/// connects a Tick handler.
		/// </summary>
		internal virtual Timer MicrochipCheckBox
		{
			get
			{
				Timer result = this._Timer1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Timer1 = value;
			}
		}

		/// <summary>
		/// Button whose Click runs btn_do_last_diag_anicom_ipet_Click. Every event-wiring setter in
		/// this class follows the same order: detach from the old control, store the new one,
		/// attach to it.
		/// </summary>
		internal virtual Button PhotoButton
		{
			get
			{
				Button result = this._btn_do_last_diag_anicom_ipet;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// A fresh delegate is built on each set. Removal still finds the one added earlier
				// because delegates compare equal when they share a target and a method.
				EventHandler value2 = new EventHandler(this.btn_do_last_diag_anicom_ipet_Click);
				// The old button must be detached before the field is overwritten. After the
				// assignment its reference is gone, and its Click would go on calling this form's
				// handler.
				bool flag = this._btn_do_last_diag_anicom_ipet != null;
				if (flag)
				{
					this._btn_do_last_diag_anicom_ipet.Click -= value2;
				}
				// Null is accepted. The old button is detached, the check below skips the attach,
				// and no subscription is left.
				this._btn_do_last_diag_anicom_ipet = value;
				bool flag2 = this._btn_do_last_diag_anicom_ipet != null;
				if (flag2)
				{
					// Assigning the same button again removes and then re-adds the handler, so it
					// stays subscribed once rather than twice.
					this._btn_do_last_diag_anicom_ipet.Click += value2;
				}
			}
		}

		/// <summary>
		/// Button wired to btn_do_last_diag2_pf_Click using the same detach, store and attach
		/// sequence, so the handler follows whichever button is assigned.
		/// </summary>
		internal virtual Button CancelButton2
		{
			get
			{
				Button result = this._btn_do_last_diag2_pf;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_do_last_diag2_pf_Click);
				bool flag = this._btn_do_last_diag2_pf != null;
				if (flag)
				{
					this._btn_do_last_diag2_pf.Click -= value2;
				}
				this._btn_do_last_diag2_pf = value;
				bool flag2 = this._btn_do_last_diag2_pf != null;
				if (flag2)
				{
					this._btn_do_last_diag2_pf.Click += value2;
				}
			}
		}

		/// <summary>
		/// Button wired to btn_do_last_diag1_pf_Click. Only Click is handled; other events on this
		/// button are untouched by the setter.
		/// </summary>
		internal virtual Button DeleteButton2
		{
			get
			{
				Button result = this._btn_do_last_diag1_pf;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_do_last_diag1_pf_Click);
				bool flag = this._btn_do_last_diag1_pf != null;
				if (flag)
				{
					this._btn_do_last_diag1_pf.Click -= value2;
				}
				this._btn_do_last_diag1_pf = value;
				bool flag2 = this._btn_do_last_diag1_pf != null;
				if (flag2)
				{
					this._btn_do_last_diag1_pf.Click += value2;
				}
			}
		}

		/// <summary>
		/// Button carrying two handlers, Paint and Click. Both are moved together on each set.
		/// </summary>
		internal virtual Button BottomButton
		{
			get
			{
				Button result = this._btn_attending_default_page1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Paint is raised each time the button redraws, not only once.
				// btn_attending_default_page1_Paint therefore runs on every repaint of whichever
				// button is stored here.
				PaintEventHandler value2 = new PaintEventHandler(this.btn_attending_default_page1_Paint);
				EventHandler value3 = new EventHandler(this.btn_attending_default_page1_Click);
				// Both handlers are removed inside the same null check. After a set, the old
				// button has neither and the new one has both.
				bool flag = this._btn_attending_default_page1 != null;
				if (flag)
				{
					this._btn_attending_default_page1.Paint -= value2;
					this._btn_attending_default_page1.Click -= value3;
				}
				this._btn_attending_default_page1 = value;
				bool flag2 = this._btn_attending_default_page1 != null;
				if (flag2)
				{
					this._btn_attending_default_page1.Paint += value2;
					this._btn_attending_default_page1.Click += value3;
				}
			}
		}

		/// <summary>
		/// Same two events as BottomButton, listed in the opposite order. The order of
		/// subscriptions to different events has no effect on which handler runs.
		/// </summary>
		internal virtual Button ExportButton
		{
			get
			{
				Button result = this._btn_cashier_default;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_cashier_default_Click);
				PaintEventHandler value3 = new PaintEventHandler(this.btn_cashier_default_Paint);
				bool flag = this._btn_cashier_default != null;
				if (flag)
				{
					this._btn_cashier_default.Click -= value2;
					this._btn_cashier_default.Paint -= value3;
				}
				this._btn_cashier_default = value;
				bool flag2 = this._btn_cashier_default != null;
				if (flag2)
				{
					this._btn_cashier_default.Click += value2;
					this._btn_cashier_default.Paint += value3;
				}
			}
		}

		/// <summary>
		/// Holds a C1SizerLight component from the C1.Win.C1Sizer library, not a check box. The
		/// setter only stores the reference.
		/// </summary>
		internal virtual C1SizerLight ActiveCheckBox
		{
			get
			{
				C1SizerLight result = this._C1SizerLight1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._C1SizerLight1 = value;
			}
		}

		/// <summary>
		/// Panel stored in _pnl_DEBUG; plain get and set.
		/// </summary>
		internal virtual Panel HeaderPanel
		{
			get
			{
				Panel result = this._pnl_DEBUG;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_DEBUG = value;
			}
		}

		/// <summary>
		/// Panel stored in _pnl_subdisplay. The eight label properties that follow wrap the
		/// _lbl_subdisplay_ fields.
		/// </summary>
		internal virtual Panel FooterPanel2
		{
			get
			{
				Panel result = this._pnl_subdisplay;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_subdisplay = value;
			}
		}

		/// <summary>
		/// Maps to _lbl_subdisplay_R4. The next seven properties continue with R3, R2 and R1, then
		/// L4 down to L1. Go by the field in each getter, not by the property's position, when
		/// locating a label.
		/// </summary>
		internal virtual Label NameLabel
		{
			get
			{
				Label result = this._lbl_subdisplay_R4;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_subdisplay_R4 = value;
			}
		}

		internal virtual Label BirthDateLabel2
		{
			get
			{
				Label result = this._lbl_subdisplay_R3;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_subdisplay_R3 = value;
			}
		}

		internal virtual Label SpeciesLabel2
		{
			get
			{
				Label result = this._lbl_subdisplay_R2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_subdisplay_R2 = value;
			}
		}

		internal virtual Label BreedLabel2
		{
			get
			{
				Label result = this._lbl_subdisplay_R1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_subdisplay_R1 = value;
			}
		}

		/// <summary>
		/// Maps to _lbl_subdisplay_L4, the first of the four L-series labels.
		/// </summary>
		internal virtual Label OwnerLabel2
		{
			get
			{
				Label result = this._lbl_subdisplay_L4;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_subdisplay_L4 = value;
			}
		}

		internal virtual Label ColorLabel3
		{
			get
			{
				Label result = this._lbl_subdisplay_L3;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_subdisplay_L3 = value;
			}
		}

		internal virtual Label WeightLabel3
		{
			get
			{
				Label result = this._lbl_subdisplay_L2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_subdisplay_L2 = value;
			}
		}

		internal virtual Label GenderLabel3
		{
			get
			{
				Label result = this._lbl_subdisplay_L1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_subdisplay_L1 = value;
			}
		}

		/// <summary>
		/// Panel stored in _pnl_subdisplay_calc. The labels from ChipLabel2 to EmailLabel2 wrap
		/// fields named with Label numbers or with _lbl_subdisplay_calc_.
		/// </summary>
		internal virtual Panel ContentPanel
		{
			get
			{
				Panel result = this._pnl_subdisplay_calc;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_subdisplay_calc = value;
			}
		}

		internal virtual Label ChipLabel2
		{
			get
			{
				Label result = this._Label69;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label69 = value;
			}
		}

		/// <summary>
		/// Label stored in _lbl_subdisplay_calc_change; plain get and set with no events.
		/// </summary>
		internal virtual Label MicrochipLabel
		{
			get
			{
				Label result = this._lbl_subdisplay_calc_change;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_subdisplay_calc_change = value;
			}
		}

		internal virtual Label AddressLabel3
		{
			get
			{
				Label result = this._Label59;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label59 = value;
			}
		}

		/// <summary>
		/// Label stored in _lbl_subdisplay_calc_receive.
		/// </summary>
		internal virtual Label PhoneLabel3
		{
			get
			{
				Label result = this._lbl_subdisplay_calc_receive;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_subdisplay_calc_receive = value;
			}
		}

		internal virtual Label EmailLabel2
		{
			get
			{
				Label result = this._Label2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label2 = value;
			}
		}

		/// <summary>
		/// Panel stored in _pnl_multi. Most properties from here to the end of the class wrap
		/// fields carrying the _multi_ prefix.
		/// </summary>
		internal virtual Panel ButtonPanel2
		{
			get
			{
				Panel result = this._pnl_multi;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_multi = value;
			}
		}

		/// <summary>
		/// CheckBox whose CheckedChanged runs cbx_multi_auto_print_CheckedChanged. The event fires
		/// whenever Checked changes, including a change made from code. Once a box is assigned
		/// here, setting Checked programmatically also runs the handler.
		/// </summary>
		internal virtual CheckBox ActiveCheckBox2
		{
			get
			{
				CheckBox result = this._cbx_multi_auto_print;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.cbx_multi_auto_print_CheckedChanged);
				bool flag = this._cbx_multi_auto_print != null;
				if (flag)
				{
					this._cbx_multi_auto_print.CheckedChanged -= value2;
				}
				this._cbx_multi_auto_print = value;
				bool flag2 = this._cbx_multi_auto_print != null;
				if (flag2)
				{
					this._cbx_multi_auto_print.CheckedChanged += value2;
				}
			}
		}

		/// <summary>
		/// Holds a Panel, _pnl_multi_spec_sheet, with no event wiring, so clicking it triggers
		/// nothing set up by this class.
		/// </summary>
		internal virtual Panel ApplyButton
		{
			get
			{
				Panel result = this._pnl_multi_spec_sheet;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_multi_spec_sheet = value;
			}
		}

		/// <summary>
		/// Panel stored in _pnl_multi_ins; plain get and set.
		/// </summary>
		internal virtual Panel BackToListButton
		{
			get
			{
				Panel result = this._pnl_multi_ins;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_multi_ins = value;
			}
		}

		internal virtual Label NotesLabel
		{
			get
			{
				Label result = this._Label20;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label20 = value;
			}
		}

		/// <summary>
		/// Declared new because Form already has a CancelButton property, of type IButtonControl,
		/// that names the button clicked when Escape is pressed. This GroupBox property only hides
		/// it. Code reaching the form as a Form still uses the base property, and assigning here
		/// does not change Escape handling.
		/// </summary>
		internal new virtual GroupBox CancelButton
		{
			get
			{
				GroupBox result = this._gbx_multi_ins;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_multi_ins = value;
			}
		}

		/// <summary>
		/// Label stored in _lbl_multi_sum_copayment. The next property wraps
		/// _lbl_multi_sum_inspayment; neither setter wires events.
		/// </summary>
		internal virtual Label VisitLabel
		{
			get
			{
				Label result = this._lbl_multi_sum_copayment;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_multi_sum_copayment = value;
			}
		}

		internal virtual Label VaccineLabel2
		{
			get
			{
				Label result = this._lbl_multi_sum_inspayment;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_multi_sum_inspayment = value;
			}
		}

		internal virtual Label AllergyLabel
		{
			get
			{
				Label result = this._Label32;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label32 = value;
			}
		}

		internal virtual Label DiagnosisLabel
		{
			get
			{
				Label result = this._Label58;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label58 = value;
			}
		}

		/// <summary>
		/// Label stored in _lbl_multi_payment_result. PriceLabel below wraps the matching _cap
		/// label.
		/// </summary>
		internal virtual Label TreatmentLabel
		{
			get
			{
				Label result = this._lbl_multi_payment_result;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_multi_payment_result = value;
			}
		}

		internal virtual Label PriceLabel
		{
			get
			{
				Label result = this._lbl_multi_payment_result_cap;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_multi_payment_result_cap = value;
			}
		}

		internal virtual Label DateLabel3
		{
			get
			{
				Label result = this._Label64;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label64 = value;
			}
		}

		/// <summary>
		/// Panel stored in _pnl_multi_charge. The four labels after it wrap the bill, charge-line
		/// and remain fields.
		/// </summary>
		internal virtual Panel PhotoPanel2
		{
			get
			{
				Panel result = this._pnl_multi_charge;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_multi_charge = value;
			}
		}

		internal virtual Label StatusLabel3
		{
			get
			{
				Label result = this._lbl_multi_bill_result_cap;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_multi_bill_result_cap = value;
			}
		}

		internal virtual Label TypeLabel2
		{
			get
			{
				Label result = this._lbl_multi_charge_line;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_multi_charge_line = value;
			}
		}

		internal virtual Label SexLabel
		{
			get
			{
				Label result = this._lbl_multi_bill_result;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_multi_bill_result = value;
			}
		}

		internal virtual Label IdLabel
		{
			get
			{
				Label result = this._lbl_multi_remain_result;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_multi_remain_result = value;
			}
		}

		/// <summary>
		/// Panel stored in _pnl_multi_sum_total. KindLabel further down wraps _lbl_multi_sum_total.
		/// </summary>
		internal virtual Panel SearchPanel
		{
			get
			{
				Panel result = this._pnl_multi_sum_total;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_multi_sum_total = value;
			}
		}

		internal virtual Label CodeLabel2
		{
			get
			{
				Label result = this._Label66;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label66 = value;
			}
		}

		internal virtual Label KindLabel
		{
			get
			{
				Label result = this._lbl_multi_sum_total;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_multi_sum_total = value;
			}
		}

		internal virtual Label ZipLabel
		{
			get
			{
				Label result = this._Label68;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label68 = value;
			}
		}

		/// <summary>
		/// Panel stored in _pnl_multi_pt; plain get and set.
		/// </summary>
		internal virtual Panel DeletePanel
		{
			get
			{
				Panel result = this._pnl_multi_pt;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_multi_pt = value;
			}
		}

		/// <summary>
		/// GroupBox stored in _GroupBox9; no events.
		/// </summary>
		internal virtual GroupBox ChoiceRadio04
		{
			get
			{
				GroupBox result = this._GroupBox9;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._GroupBox9 = value;
			}
		}

		internal virtual Label ReminderLabel2
		{
			get
			{
				Label result = this._lbl_multi_pt;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_multi_pt = value;
			}
		}

		/// <summary>
		/// Button wired to btn_multi_point_Click. Assigning null detaches the old button and leaves
		/// nothing subscribed.
		/// </summary>
		internal virtual Button ClearButton
		{
			get
			{
				Button result = this._btn_multi_point;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_multi_point_Click);
				bool flag = this._btn_multi_point != null;
				if (flag)
				{
					this._btn_multi_point.Click -= value2;
				}
				this._btn_multi_point = value;
				bool flag2 = this._btn_multi_point != null;
				if (flag2)
				{
					this._btn_multi_point.Click += value2;
				}
			}
		}

		/// <summary>
		/// This Button setter stores the reference only and attaches no Click handler, unlike the
		/// other button properties in this class.
		/// </summary>
		internal virtual Button ConfirmButton
		{
			get
			{
				Button result = this._btn_multi_dummy;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._btn_multi_dummy = value;
			}
		}

		/// <summary>
		/// CheckBox wired to cbx_userflag2_CheckedChanged. As with every CheckedChanged
		/// subscription here, both user clicks and code changes to Checked reach the handler.
		/// </summary>
		internal virtual CheckBox BreedCheckBox
		{
			get
			{
				CheckBox result = this._cbx_multi_userflag2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.cbx_userflag2_CheckedChanged);
				bool flag = this._cbx_multi_userflag2 != null;
				if (flag)
				{
					this._cbx_multi_userflag2.CheckedChanged -= value2;
				}
				this._cbx_multi_userflag2 = value;
				bool flag2 = this._cbx_multi_userflag2 != null;
				if (flag2)
				{
					this._cbx_multi_userflag2.CheckedChanged += value2;
				}
			}
		}

		/// <summary>
		/// CheckBox wired to cbx_userflag1_CheckedChanged. Its backing field is
		/// _cbx_multi_userflag1, and the handler name drops the _multi_ part.
		/// </summary>
		internal virtual CheckBox NeuteredCheckBox2
		{
			get
			{
				CheckBox result = this._cbx_multi_userflag1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.cbx_userflag1_CheckedChanged);
				bool flag = this._cbx_multi_userflag1 != null;
				if (flag)
				{
					this._cbx_multi_userflag1.CheckedChanged -= value2;
				}
				this._cbx_multi_userflag1 = value;
				bool flag2 = this._cbx_multi_userflag1 != null;
				if (flag2)
				{
					this._cbx_multi_userflag1.CheckedChanged += value2;
				}
			}
		}

		/// <summary>
		/// Label stored in _lbl_multi_userflag_not_use; plain get and set.
		/// </summary>
		internal virtual Label WeightUnitLabel2
		{
			get
			{
				Label result = this._lbl_multi_userflag_not_use;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_multi_userflag_not_use = value;
			}
		}

		/// <summary>
		/// TextBox carrying three handlers: KeyPress for each character typed, Enter when focus
		/// arrives, and Leave when it departs. For one visit the order is Enter, any KeyPress
		/// calls, then Leave.
		/// </summary>
		internal virtual TextBox NameTextBox
		{
			get
			{
				TextBox result = this._tbx_multi_account_date;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = new KeyPressEventHandler(this.tbx_multi_account_date_KeyPress);
				EventHandler value3 = new EventHandler(this.tbx_multi_account_date_Leave);
				EventHandler value4 = new EventHandler(this.tbx_multi_account_date_Enter);
				// All three handlers are removed from the outgoing box before the field changes.
				// Skipping any of them would leave the old box still calling into this form.
				bool flag = this._tbx_multi_account_date != null;
				if (flag)
				{
					this._tbx_multi_account_date.KeyPress -= value2;
					this._tbx_multi_account_date.Leave -= value3;
					this._tbx_multi_account_date.Enter -= value4;
				}
				this._tbx_multi_account_date = value;
				bool flag2 = this._tbx_multi_account_date != null;
				if (flag2)
				{
					// The three handlers are added only when the new value is not null. Assigning
					// null leaves the property holding null with no handlers anywhere.
					this._tbx_multi_account_date.KeyPress += value2;
					this._tbx_multi_account_date.Leave += value3;
					this._tbx_multi_account_date.Enter += value4;
				}
			}
		}

		/// <summary>
		/// Label stored in _lbl_multi_account_date_cap, the caption field paired with the text box
		/// above; no events.
		/// </summary>
		internal virtual Label UnitLabel3
		{
			get
			{
				Label result = this._lbl_multi_account_date_cap;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_multi_account_date_cap = value;
			}
		}

		/// <summary>
		/// Button wired to btn_multi_paydate_Click.
		/// </summary>
		internal virtual Button NewButton
		{
			get
			{
				Button result = this._btn_multi_paydate;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_multi_paydate_Click);
				bool flag = this._btn_multi_paydate != null;
				if (flag)
				{
					this._btn_multi_paydate.Click -= value2;
				}
				this._btn_multi_paydate = value;
				bool flag2 = this._btn_multi_paydate != null;
				if (flag2)
				{
					this._btn_multi_paydate.Click += value2;
				}
			}
		}

		internal virtual Label SummaryLabel2
		{
			get
			{
				Label result = this._Label70;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label70 = value;
			}
		}

		/// <summary>
		/// Button wired to btn_multi_pay_Click; same detach, store and attach pattern.
		/// </summary>
		internal virtual Button EditButton
		{
			get
			{
				Button result = this._btn_multi_pay;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_multi_pay_Click);
				bool flag = this._btn_multi_pay != null;
				if (flag)
				{
					this._btn_multi_pay.Click -= value2;
				}
				this._btn_multi_pay = value;
				bool flag2 = this._btn_multi_pay != null;
				if (flag2)
				{
					this._btn_multi_pay.Click += value2;
				}
			}
		}

		internal virtual Label RemarksLabel
		{
			get
			{
				Label result = this._Label71;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label71 = value;
			}
		}

		/// <summary>
		/// Button wired to btn_multi_print_specsheet_Click.
		/// </summary>
		internal virtual Button CloseButton2
		{
			get
			{
				Button result = this._btn_multi_print_specsheet;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_multi_print_specsheet_Click);
				bool flag = this._btn_multi_print_specsheet != null;
				if (flag)
				{
					this._btn_multi_print_specsheet.Click -= value2;
				}
				this._btn_multi_print_specsheet = value;
				bool flag2 = this._btn_multi_print_specsheet != null;
				if (flag2)
				{
					this._btn_multi_print_specsheet.Click += value2;
				}
			}
		}

		/// <summary>
		/// Panel stored in _pnl_multi_payment_edit. SearchLabel below wires the label that handles
		/// _close_paymentedit.
		/// </summary>
		internal virtual Panel BottomPanel2
		{
			get
			{
				Panel result = this._pnl_multi_payment_edit;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_multi_payment_edit = value;
			}
		}

		internal virtual Label HistoryLabel2
		{
			get
			{
				Label result = this._Label72;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label72 = value;
			}
		}

		/// <summary>
		/// A Label with a Click handler, lbl_multi_close_paymentedit_Click. A Label takes no focus,
		/// so this Click comes from the mouse, not from Enter or Space as a button's would.
		/// </summary>
		internal virtual Label SearchLabel
		{
			get
			{
				Label result = this._lbl_multi_close_paymentedit;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.lbl_multi_close_paymentedit_Click);
				bool flag = this._lbl_multi_close_paymentedit != null;
				if (flag)
				{
					this._lbl_multi_close_paymentedit.Click -= value2;
				}
				this._lbl_multi_close_paymentedit = value;
				bool flag2 = this._lbl_multi_close_paymentedit != null;
				if (flag2)
				{
					this._lbl_multi_close_paymentedit.Click += value2;
				}
			}
		}

		/// <summary>
		/// Holds the GroupBox _gbx_multi_paymentterm, which the three payment radio buttons below
		/// wrap by field. The setter wires nothing.
		/// </summary>
		internal virtual GroupBox AddButton
		{
			get
			{
				GroupBox result = this._gbx_multi_paymentterm;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_multi_paymentterm = value;
			}
		}

		/// <summary>
		/// RadioButton wired to rbtn_multi_payment_creditcardall_CheckedChanged. With AutoCheck on,
		/// checking one radio button in a container unchecks the one previously checked, so a
		/// single click can raise CheckedChanged on two of these buttons.
		/// </summary>
		internal virtual RadioButton ActionButton05
		{
			get
			{
				RadioButton result = this._rbtn_multi_payment_creditcardall;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.rbtn_multi_payment_creditcardall_CheckedChanged);
				bool flag = this._rbtn_multi_payment_creditcardall != null;
				if (flag)
				{
					this._rbtn_multi_payment_creditcardall.CheckedChanged -= value2;
				}
				this._rbtn_multi_payment_creditcardall = value;
				bool flag2 = this._rbtn_multi_payment_creditcardall != null;
				if (flag2)
				{
					this._rbtn_multi_payment_creditcardall.CheckedChanged += value2;
				}
			}
		}

		/// <summary>
		/// ComboBox wired to cbbx_multi_payment_creditcardcorp_SelectedIndexChanged. The event
		/// fires when the user picks an item and also when SelectedIndex is set from code.
		/// </summary>
		internal virtual ComboBox BreedComboBox
		{
			get
			{
				ComboBox result = this._cbbx_multi_payment_creditcardcorp;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.cbbx_multi_payment_creditcardcorp_SelectedIndexChanged);
				bool flag = this._cbbx_multi_payment_creditcardcorp != null;
				if (flag)
				{
					this._cbbx_multi_payment_creditcardcorp.SelectedIndexChanged -= value2;
				}
				this._cbbx_multi_payment_creditcardcorp = value;
				bool flag2 = this._cbbx_multi_payment_creditcardcorp != null;
				if (flag2)
				{
					this._cbbx_multi_payment_creditcardcorp.SelectedIndexChanged += value2;
				}
			}
		}

		/// <summary>
		/// RadioButton wired to rbtn_multi_payment_cashall_CheckedChanged. Its handler runs both
		/// when it becomes checked and when it becomes unchecked.
		/// </summary>
		internal virtual RadioButton ActionButton06
		{
			get
			{
				RadioButton result = this._rbtn_multi_payment_cashall;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.rbtn_multi_payment_cashall_CheckedChanged);
				bool flag = this._rbtn_multi_payment_cashall != null;
				if (flag)
				{
					this._rbtn_multi_payment_cashall.CheckedChanged -= value2;
				}
				this._rbtn_multi_payment_cashall = value;
				bool flag2 = this._rbtn_multi_payment_cashall != null;
				if (flag2)
				{
					this._rbtn_multi_payment_cashall.CheckedChanged += value2;
				}
			}
		}

		/// <summary>
		/// RadioButton wired to rbtn_multi_payment_none_CheckedChanged, the third of the three
		/// payment-option radio properties.
		/// </summary>
		internal virtual RadioButton ActionButton07
		{
			get
			{
				RadioButton result = this._rbtn_multi_payment_none;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.rbtn_multi_payment_none_CheckedChanged);
				bool flag = this._rbtn_multi_payment_none != null;
				if (flag)
				{
					this._rbtn_multi_payment_none.CheckedChanged -= value2;
				}
				this._rbtn_multi_payment_none = value;
				bool flag2 = this._rbtn_multi_payment_none != null;
				if (flag2)
				{
					this._rbtn_multi_payment_none.CheckedChanged += value2;
				}
			}
		}

		/// <summary>
		/// Panel stored in _pnl_multi_deposit; plain get and set.
		/// </summary>
		internal virtual Panel ExportPanel
		{
			get
			{
				Panel result = this._pnl_multi_deposit;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_multi_deposit = value;
			}
		}

		internal virtual Label ReasonLabel
		{
			get
			{
				Label result = this._Label73;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label73 = value;
			}
		}

		/// <summary>
		/// Label whose Click runs lbl_multi_open_depositedit_Click. BackLabel further down wires
		/// the matching _close_depositedit label.
		/// </summary>
		internal virtual Label HelpLabel
		{
			get
			{
				Label result = this._lbl_multi_open_depositedit;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.lbl_multi_open_depositedit_Click);
				bool flag = this._lbl_multi_open_depositedit != null;
				if (flag)
				{
					this._lbl_multi_open_depositedit.Click -= value2;
				}
				this._lbl_multi_open_depositedit = value;
				bool flag2 = this._lbl_multi_open_depositedit != null;
				if (flag2)
				{
					this._lbl_multi_open_depositedit.Click += value2;
				}
			}
		}

		/// <summary>
		/// Label stored in _lbl_multi_deposit_apply; no events, unlike the text box with a similar
		/// field name at the end of the class.
		/// </summary>
		internal virtual Label FeeLabel
		{
			get
			{
				Label result = this._lbl_multi_deposit_apply;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_multi_deposit_apply = value;
			}
		}

		internal virtual Label TotalLabel2
		{
			get
			{
				Label result = this._Label74;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label74 = value;
			}
		}

		/// <summary>
		/// Panel stored in _pnl_multi_deposit_edit.
		/// </summary>
		internal virtual Panel ClearPanel
		{
			get
			{
				Panel result = this._pnl_multi_deposit_edit;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_multi_deposit_edit = value;
			}
		}

		/// <summary>
		/// Label whose Click runs lbl_multi_close_depositedit_Click. Only a mouse click raises it.
		/// </summary>
		internal virtual Label BackLabel
		{
			get
			{
				Label result = this._lbl_multi_close_depositedit;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.lbl_multi_close_depositedit_Click);
				bool flag = this._lbl_multi_close_depositedit != null;
				if (flag)
				{
					this._lbl_multi_close_depositedit.Click -= value2;
				}
				this._lbl_multi_close_depositedit = value;
				bool flag2 = this._lbl_multi_close_depositedit != null;
				if (flag2)
				{
					this._lbl_multi_close_depositedit.Click += value2;
				}
			}
		}

		internal virtual Label NextLabel
		{
			get
			{
				Label result = this._Label75;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label75 = value;
			}
		}

		/// <summary>
		/// GroupBox stored in _gbx_multi_deposit; the three deposit radio properties below wrap the
		/// _rbtn_multi_deposit_ fields.
		/// </summary>
		internal virtual GroupBox ButtonPanel3
		{
			get
			{
				GroupBox result = this._gbx_multi_deposit;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_multi_deposit = value;
			}
		}

		/// <summary>
		/// RadioButton wired to rbtn_multi_deposit_payoff_CheckedChanged. Moving the selection
		/// between deposit options can raise this event alongside the usepart or none_use one.
		/// </summary>
		internal virtual RadioButton ActionButton08
		{
			get
			{
				RadioButton result = this._rbtn_multi_deposit_payoff;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.rbtn_multi_deposit_payoff_CheckedChanged);
				bool flag = this._rbtn_multi_deposit_payoff != null;
				if (flag)
				{
					this._rbtn_multi_deposit_payoff.CheckedChanged -= value2;
				}
				this._rbtn_multi_deposit_payoff = value;
				bool flag2 = this._rbtn_multi_deposit_payoff != null;
				if (flag2)
				{
					this._rbtn_multi_deposit_payoff.CheckedChanged += value2;
				}
			}
		}

		/// <summary>
		/// RadioButton wired to rbtn_multi_deposit_usepart_CheckedChanged.
		/// </summary>
		internal virtual RadioButton NoRadioButton
		{
			get
			{
				RadioButton result = this._rbtn_multi_deposit_usepart;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.rbtn_multi_deposit_usepart_CheckedChanged);
				bool flag = this._rbtn_multi_deposit_usepart != null;
				if (flag)
				{
					this._rbtn_multi_deposit_usepart.CheckedChanged -= value2;
				}
				this._rbtn_multi_deposit_usepart = value;
				bool flag2 = this._rbtn_multi_deposit_usepart != null;
				if (flag2)
				{
					this._rbtn_multi_deposit_usepart.CheckedChanged += value2;
				}
			}
		}

		/// <summary>
		/// RadioButton wired to rbtn_multi_deposit_none_use_CheckedChanged.
		/// </summary>
		internal virtual RadioButton FormPanel08
		{
			get
			{
				RadioButton result = this._rbtn_multi_deposit_none_use;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.rbtn_multi_deposit_none_use_CheckedChanged);
				bool flag = this._rbtn_multi_deposit_none_use != null;
				if (flag)
				{
					this._rbtn_multi_deposit_none_use.CheckedChanged -= value2;
				}
				this._rbtn_multi_deposit_none_use = value;
				bool flag2 = this._rbtn_multi_deposit_none_use != null;
				if (flag2)
				{
					this._rbtn_multi_deposit_none_use.CheckedChanged += value2;
				}
			}
		}

		/// <summary>
		/// TextBox carrying Leave, Enter and TextChanged handlers. TextChanged fires on every edit
		/// and whenever Text is assigned from code, including an assignment made inside the Enter
		/// or Leave handler.
		/// </summary>
		internal virtual TextBox InputTextBox
		{
			get
			{
				TextBox result = this._tbx_multi_deposit_apply;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.tbx_multi_deposit_apply_Leave);
				EventHandler value3 = new EventHandler(this.tbx_multi_deposit_apply_Enter);
				EventHandler value4 = new EventHandler(this.tbx_multi_deposit_apply_TextChanged);
				// All three handlers are taken off the old box under one null check, before the
				// field is replaced.
				bool flag = this._tbx_multi_deposit_apply != null;
				if (flag)
				{
					this._tbx_multi_deposit_apply.Leave -= value2;
					this._tbx_multi_deposit_apply.Enter -= value3;
					this._tbx_multi_deposit_apply.TextChanged -= value4;
				}
				this._tbx_multi_deposit_apply = value;
				bool flag2 = this._tbx_multi_deposit_apply != null;
				if (flag2)
				{
					// The handlers are attached only after the new box is stored, so each handler
					// sees the new box in the field when it first runs.
					this._tbx_multi_deposit_apply.Leave += value2;
					this._tbx_multi_deposit_apply.Enter += value3;
					this._tbx_multi_deposit_apply.TextChanged += value4;
				}
			}
		}
	}
}
