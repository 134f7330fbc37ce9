/*
 * Exposes the form's child controls (labels, panels, group boxes, radio buttons, text boxes, a
 * check box and a combo box) through internal virtual properties, each backed by a field of this
 * partial class. Every setter is marked Synchronized, so an assignment locks on the form instance,
 * while every getter reads its field without locking. Nine setters also move an event subscription
 * from the old control to the new one, so the form's handlers stay attached to whichever control
 * the property currently holds. The deposit edit open and close labels, the three deposit radio
 * buttons, the deposit apply text box, the unpaid check box, the payment edit panel and the
 * cash-all radio button are wired this way. Assigning through these properties rather than writing
 * the fields keeps that wiring in step.
 */
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace App.Settings;

internal partial class BillingForm : Form
{
	/// <summary>
	/// Returns and replaces woTaxInTaxLabel; the setter only stores the reference, so nothing is
	/// subscribed on the label assigned here.
	/// </summary>
	internal virtual Label StatusLabel
	{
		get { return woTaxInTaxLabel; }
		// Synchronized makes this setter hold a lock on the form instance while it runs; the
		// getter above takes no lock, so a read on another thread is not blocked by it.
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { woTaxInTaxLabel = value; }
	}

	internal virtual Label TitleLabel
	{
		get { return taxInTaxLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { taxInTaxLabel = value; }
	}

	internal virtual Label SubtitleLabel
	{
		get { return label176; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label176 = value; }
	}

	internal virtual Label PromptLabel
	{
		get { return label177; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label177 = value; }
	}

	internal virtual Label NoteLabel
	{
		get { return totalInTaxLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { totalInTaxLabel = value; }
	}

	internal virtual Label HintLabel2
	{
		get { return label181; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label181 = value; }
	}

	/// <summary>
	/// Backed by outTaxPanel; a plain swap of the reference with no event wiring.
	/// </summary>
	internal virtual Panel MainPanel
	{
		get { return outTaxPanel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { outTaxPanel = value; }
	}

	internal virtual Label FieldLabelOne
	{
		get { return label92; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label92 = value; }
	}

	internal virtual Label FieldLabelTwo
	{
		get { return taxOutTaxCaptionLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { taxOutTaxCaptionLabel = value; }
	}

	internal virtual Label FieldLabelThree
	{
		get { return taxOutTaxLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { taxOutTaxLabel = value; }
	}

	internal virtual Label FieldLabelFour
	{
		get { return label122; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label122 = value; }
	}

	internal virtual Label FieldLabelFive
	{
		get { return totalOutTaxLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { totalOutTaxLabel = value; }
	}

	/// <summary>
	/// Typed as GroupBox and backed by insSpecSheetGroup, so callers receive a container control
	/// rather than a Label.
	/// </summary>
	internal virtual GroupBox DateLabel
	{
		get { return insSpecSheetGroup; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { insSpecSheetGroup = value; }
	}

	internal virtual Label ValueLabelOne
	{
		get { return label152; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label152 = value; }
	}

	internal virtual Label ValueLabelTwo
	{
		get { return label148; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label148 = value; }
	}

	internal virtual Label ValueLabelThree
	{
		get { return label149; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label149 = value; }
	}

	/// <summary>
	/// Backed by copaymentLabel; like the other value labels it is a bare reference swap.
	/// </summary>
	internal virtual Label ValueLabelFour
	{
		get { return copaymentLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { copaymentLabel = value; }
	}

	internal virtual Label ValueLabelFive
	{
		get { return insurancePaymentLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { insurancePaymentLabel = value; }
	}

	internal virtual Label ValueLabelSix
	{
		get { return opCountSpecSheetLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { opCountSpecSheetLabel = value; }
	}

	internal virtual Label ValueLabelSeven
	{
		get { return inpatientCountSpecSheetLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { inpatientCountSpecSheetLabel = value; }
	}

	internal virtual Label ValueLabelEight
	{
		get { return outpatientCountSpecSheetLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { outpatientCountSpecSheetLabel = value; }
	}

	internal virtual Label ValueLabelNine
	{
		get { return label154; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label154 = value; }
	}

	internal virtual Label ValueLabelTen
	{
		get { return label151; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label151 = value; }
	}

	internal virtual Label ValueLabelEleven
	{
		get { return label133; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label133 = value; }
	}

	internal virtual Label ValueLabelTwelve
	{
		get { return label150; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label150 = value; }
	}

	internal virtual Label ValueLabelThirteen
	{
		get { return label132; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label132 = value; }
	}

	internal virtual Panel DetailsPanel
	{
		get { return depositPanel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { depositPanel = value; }
	}

	/// <summary>
	/// Keeps OpenDepositEditLabel_Click attached only to the label currently stored: it detaches
	/// from the previous label, swaps the field, then attaches to the new one. Assigning null
	/// detaches and leaves no label wired.
	/// </summary>
	internal virtual Label ClickLabel
	{
		get { return openDepositEditLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			// A new delegate for the same method on this same form compares equal to the one added
			// earlier, which is why -= below can remove the earlier subscription.
			EventHandler value2 = OpenDepositEditLabel_Click;
			if (openDepositEditLabel != null)
			{
				// Without this removal, the replaced label would still run the handler when
				// clicked after being swapped out.
				openDepositEditLabel.Click -= value2;
			}
			// The field is swapped between detach and attach so each null check tests the right
			// control. Reassigning the label already held removes one subscription and adds one,
			// so it does not stack a second.
			openDepositEditLabel = value;
			if (openDepositEditLabel != null)
			{
				openDepositEditLabel.Click += value2;
			}
		}
	}

	internal virtual Label CaptionLabelOne
	{
		get { return label67; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label67 = value; }
	}

	internal virtual Label CaptionLabelTwo
	{
		get { return depositApplyLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { depositApplyLabel = value; }
	}

	internal virtual Panel ContentPanel
	{
		get { return depositEditPanel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { depositEditPanel = value; }
	}

	/// <summary>
	/// Same detach, swap, attach sequence as ClickLabel, here for closeDepositEditLabel and
	/// CloseDepositEditLabel_Click.
	/// </summary>
	internal virtual Label LinkLabel
	{
		get { return closeDepositEditLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = CloseDepositEditLabel_Click;
			if (closeDepositEditLabel != null)
			{
				closeDepositEditLabel.Click -= value2;
			}
			closeDepositEditLabel = value;
			if (closeDepositEditLabel != null)
			{
				closeDepositEditLabel.Click += value2;
			}
		}
	}

	/// <summary>
	/// A GroupBox backed by depositGroup; no handlers are moved when it is replaced.
	/// </summary>
	internal virtual GroupBox ContentPanel2
	{
		get { return depositGroup; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { depositGroup = value; }
	}

	/// <summary>
	/// Moves DepositPayOffRadioButton_CheckedChanged to the new radio button. CheckedChanged is
	/// raised when Checked turns either true or false, so the handler runs on both transitions.
	/// </summary>
	internal virtual RadioButton DepositPayOffRadio
	{
		get { return depositPayOffRadioButton; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = DepositPayOffRadioButton_CheckedChanged;
			if (depositPayOffRadioButton != null)
			{
				depositPayOffRadioButton.CheckedChanged -= value2;
			}
			depositPayOffRadioButton = value;
			if (depositPayOffRadioButton != null)
			{
				depositPayOffRadioButton.CheckedChanged += value2;
			}
		}
	}

	/// <summary>
	/// A RadioButton backed by depositUsePartRadioButton; its setter carries
	/// DepositUsePartRadioButton_CheckedChanged over to the new button the same way.
	/// </summary>
	internal virtual RadioButton CountLabel
	{
		get { return depositUsePartRadioButton; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = DepositUsePartRadioButton_CheckedChanged;
			if (depositUsePartRadioButton != null)
			{
				depositUsePartRadioButton.CheckedChanged -= value2;
			}
			depositUsePartRadioButton = value;
			if (depositUsePartRadioButton != null)
			{
				depositUsePartRadioButton.CheckedChanged += value2;
			}
		}
	}

	/// <summary>
	/// A RadioButton backed by depositNoneUseRadioButton; the setter moves
	/// DepositNoneUseRadioButton_CheckedChanged to the new button.
	/// </summary>
	internal virtual RadioButton ClearButton
	{
		get { return depositNoneUseRadioButton; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = DepositNoneUseRadioButton_CheckedChanged;
			if (depositNoneUseRadioButton != null)
			{
				depositNoneUseRadioButton.CheckedChanged -= value2;
			}
			depositNoneUseRadioButton = value;
			if (depositNoneUseRadioButton != null)
			{
				depositNoneUseRadioButton.CheckedChanged += value2;
			}
		}
	}

	/// <summary>
	/// A TextBox backed by depositApplyTextBox with three handlers. All three are removed from the
	/// old box before the swap and added to the new one after it, so TextChanged, Leave and Enter
	/// always stay on the same control.
	/// </summary>
	internal virtual TextBox ActionPanel
	{
		get { return depositApplyTextBox; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			// The three delegates are built once so the same values serve both the removal and the
			// addition.
			EventHandler value2 = DepositApplyTextBox_TextChanged;
			EventHandler value3 = DepositApplyTextBox_Leave;
			EventHandler value4 = DepositApplyTextBox_Enter;
			if (depositApplyTextBox != null)
			{
				// Removing from the outgoing box stops its edits and focus changes from reaching
				// this form's handlers.
				depositApplyTextBox.TextChanged -= value2;
				depositApplyTextBox.Leave -= value3;
				depositApplyTextBox.Enter -= value4;
			}
			depositApplyTextBox = value;
			if (depositApplyTextBox != null)
			{
				// Attached only when the new value is not null; assigning null leaves no text box
				// wired.
				depositApplyTextBox.TextChanged += value2;
				depositApplyTextBox.Leave += value3;
				depositApplyTextBox.Enter += value4;
			}
		}
	}

	/// <summary>
	/// Backed by depositTotalLabel; stores the reference only.
	/// </summary>
	internal virtual Label SearchLabel
	{
		get { return depositTotalLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { depositTotalLabel = value; }
	}

	/// <summary>
	/// Backed by depositRemainLabel; stores the reference only.
	/// </summary>
	internal virtual Label SearchHintLabel
	{
		get { return depositRemainLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { depositRemainLabel = value; }
	}

	internal virtual Label ResultLabelOne
	{
		get { return label125; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label125 = value; }
	}

	internal virtual Label ResultLabelTwo
	{
		get { return label124; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label124 = value; }
	}

	internal virtual Label ResultLabelThree
	{
		get { return label123; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label123 = value; }
	}

	internal virtual Panel FooterPanel
	{
		get { return unpaidPanel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { unpaidPanel = value; }
	}

	/// <summary>
	/// A CheckBox backed by unpaidNotPayCheckBox; the setter moves
	/// UnpaidNotPayCheckBox_CheckedChanged from the old box to the new one.
	/// </summary>
	internal virtual CheckBox AmountTextBox
	{
		get { return unpaidNotPayCheckBox; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = UnpaidNotPayCheckBox_CheckedChanged;
			if (unpaidNotPayCheckBox != null)
			{
				unpaidNotPayCheckBox.CheckedChanged -= value2;
			}
			unpaidNotPayCheckBox = value;
			if (unpaidNotPayCheckBox != null)
			{
				unpaidNotPayCheckBox.CheckedChanged += value2;
			}
		}
	}

	internal virtual Label FooterLabelOne
	{
		get { return label24; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label24 = value; }
	}

	internal virtual Label FooterLabelTwo
	{
		get { return unpaidWithdrawalLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { unpaidWithdrawalLabel = value; }
	}

	/// <summary>
	/// Backed by paymentPanel; no handler wiring.
	/// </summary>
	internal virtual Panel HeaderPanel
	{
		get { return paymentPanel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentPanel = value; }
	}

	/// <summary>
	/// Wraps openPaymentEditLabel with a plain setter, so unlike the deposit edit label behind
	/// ClickLabel, no Click handler is attached here.
	/// </summary>
	internal virtual Label HeaderLabelOne
	{
		get { return openPaymentEditLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { openPaymentEditLabel = value; }
	}

	internal virtual Label HeaderLabelTwo
	{
		get { return paymentCreditCardCorpLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentCreditCardCorpLabel = value; }
	}

	internal virtual Label HeaderLabelThree
	{
		get { return paymentCaptionLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentCaptionLabel = value; }
	}

	internal virtual Label HeaderLabelFour
	{
		get { return paymentCashTitleLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentCashTitleLabel = value; }
	}

	internal virtual Label HeaderLabelFive
	{
		get { return paymentCreditCardTitleLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentCreditCardTitleLabel = value; }
	}

	internal virtual Label HeaderLabelSix
	{
		get { return paymentCreditCardLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentCreditCardLabel = value; }
	}

	internal virtual Label HeaderLabelSeven
	{
		get { return paymentCashLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentCashLabel = value; }
	}

	/// <summary>
	/// A Panel backed by paymentEditPanel; the setter moves PaymentEditPanel_VisibleChanged to the
	/// new panel. VisibleChanged also fires when a parent's visibility change alters whether the
	/// panel shows.
	/// </summary>
	internal virtual Panel ToolbarPanel
	{
		get { return paymentEditPanel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = PaymentEditPanel_VisibleChanged;
			if (paymentEditPanel != null)
			{
				paymentEditPanel.VisibleChanged -= value2;
			}
			paymentEditPanel = value;
			if (paymentEditPanel != null)
			{
				paymentEditPanel.VisibleChanged += value2;
			}
		}
	}

	/// <summary>
	/// Wraps closePaymentEditLabel with a plain setter; no Click handler is attached through it.
	/// </summary>
	internal virtual Label ToolbarLabel
	{
		get { return closePaymentEditLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { closePaymentEditLabel = value; }
	}

	/// <summary>
	/// A ComboBox backed by paymentCreditCardCorpComboBox; no selection handler is wired in this
	/// setter.
	/// </summary>
	internal virtual ComboBox BodyPanel
	{
		get { return paymentCreditCardCorpComboBox; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentCreditCardCorpComboBox = value; }
	}

	internal virtual Label FilterLabel
	{
		get { return paymentEditCreditCardCaptionLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentEditCreditCardCaptionLabel = value; }
	}

	/// <summary>
	/// A GroupBox backed by paymentTermGroup; reference swap only.
	/// </summary>
	internal virtual GroupBox PaymentTermGroupBox
	{
		get { return paymentTermGroup; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentTermGroup = value; }
	}

	/// <summary>
	/// A RadioButton backed by paymentCreditCardAllRadioButton; unlike SortRadioTwo, it gets no
	/// CheckedChanged wiring from its setter.
	/// </summary>
	internal virtual RadioButton EditButton
	{
		get { return paymentCreditCardAllRadioButton; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentCreditCardAllRadioButton = value; }
	}

	/// <summary>
	/// Backed by paymentCashAllRadioButton; the only payment radio button whose setter moves a
	/// handler, PaymentCashAllRadioButton_CheckedChanged.
	/// </summary>
	internal virtual RadioButton SortRadioTwo
	{
		get { return paymentCashAllRadioButton; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = PaymentCashAllRadioButton_CheckedChanged;
			if (paymentCashAllRadioButton != null)
			{
				paymentCashAllRadioButton.CheckedChanged -= value2;
			}
			paymentCashAllRadioButton = value;
			if (paymentCashAllRadioButton != null)
			{
				paymentCashAllRadioButton.CheckedChanged += value2;
			}
		}
	}

	/// <summary>
	/// Backed by paymentNoneRadioButton with a plain setter.
	/// </summary>
	internal virtual RadioButton PaymentNoneRadio
	{
		get { return paymentNoneRadioButton; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentNoneRadioButton = value; }
	}

	/// <summary>
	/// A RadioButton backed by paymentBothRadioButton; reference swap only.
	/// </summary>
	internal virtual RadioButton InfoPanel
	{
		get { return paymentBothRadioButton; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentBothRadioButton = value; }
	}

	internal virtual Label SortLabel
	{
		get { return label156; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label156 = value; }
	}

	/// <summary>
	/// A TextBox backed by paymentCashTextBox; no text or focus handlers are wired here.
	/// </summary>
	internal virtual TextBox PaymentCashBox
	{
		get { return paymentCashTextBox; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentCashTextBox = value; }
	}

	/// <summary>
	/// A TextBox backed by paymentCreditCardTextBox, with a plain setter and no handlers.
	/// </summary>
	internal virtual TextBox CloseButton
	{
		get { return paymentCreditCardTextBox; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentCreditCardTextBox = value; }
	}

	internal virtual Label CodeLabel
	{
		get { return paymentEditCashCaptionLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { paymentEditCashCaptionLabel = value; }
	}

	/// <summary>
	/// Backed by baseBackPanel; reference swap only.
	/// </summary>
	internal virtual Panel SidePanel
	{
		get { return baseBackPanel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { baseBackPanel = value; }
	}

	internal virtual Label SideLabelOne
	{
		get { return titleLabel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { titleLabel = value; }
	}

	/// <summary>
	/// Backed by selectSpecInsDataPage2Panel; reference swap only.
	/// </summary>
	internal virtual Panel SideBodyPanel
	{
		get { return selectSpecInsDataPage2Panel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { selectSpecInsDataPage2Panel = value; }
	}

	/// <summary>
	/// A GroupBox backed by insDataPage2Group; reference swap only.
	/// </summary>
	internal virtual GroupBox InsDataPage2GroupBox
	{
		get { return insDataPage2Group; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { insDataPage2Group = value; }
	}

	internal virtual Panel SideInnerPanel
	{
		get { return insDataPage2DetailPanel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { insDataPage2DetailPanel = value; }
	}

	/// <summary>
	/// Backed by approvalNoPage2Panel; reference swap only.
	/// </summary>
	internal virtual Panel SideFramePanel
	{
		get { return approvalNoPage2Panel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { approvalNoPage2Panel = value; }
	}

	internal virtual Label SideLabelTwo
	{
		get { return ipetIsApprovedPage2Label; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { ipetIsApprovedPage2Label = value; }
	}

	internal virtual Label SideLabelThree
	{
		get { return approvalNoMethodPage2Label; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { approvalNoMethodPage2Label = value; }
	}

	internal virtual Label SideLabelFour
	{
		get { return approvalNoPage2Label; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { approvalNoPage2Label = value; }
	}

	internal virtual Label SideLabelFive
	{
		get { return label8; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label8 = value; }
	}

	/// <summary>
	/// Backed by insDatesPage2Panel; reference swap only.
	/// </summary>
	internal virtual Panel StatusPanel
	{
		get { return insDatesPage2Panel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { insDatesPage2Panel = value; }
	}

	internal virtual Label StatusTextOne
	{
		get { return label16; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label16 = value; }
	}

	internal virtual Label StatusTextTwo
	{
		get { return label19; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label19 = value; }
	}

	internal virtual Label StatusTextThree
	{
		get { return label22; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label22 = value; }
	}

	internal virtual Label StatusTextFour
	{
		get { return label23; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label23 = value; }
	}

	internal virtual Label StatusTextFive
	{
		get { return label30; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label30 = value; }
	}

	internal virtual Label StatusTextSix
	{
		get { return label40; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label40 = value; }
	}

	/// <summary>
	/// Backed by inpatientCountPage2Label; reference swap only.
	/// </summary>
	internal virtual Label StatusTextSeven
	{
		get { return inpatientCountPage2Label; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { inpatientCountPage2Label = value; }
	}

	internal virtual Label StatusTextEight
	{
		get { return outpatientCountPage2Label; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { outpatientCountPage2Label = value; }
	}

	internal virtual Label StatusTextNine
	{
		get { return opCountPage2Label; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { opCountPage2Label = value; }
	}

	/// <summary>
	/// Backed by disclaimerPage2Label; reference swap only.
	/// </summary>
	internal virtual Label StatusTextTen
	{
		get { return disclaimerPage2Label; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { disclaimerPage2Label = value; }
	}

	/// <summary>
	/// Backed by onsetDatePage2Panel; reference swap only.
	/// </summary>
	internal virtual Panel BottomPanel
	{
		get { return onsetDatePage2Panel; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { onsetDatePage2Panel = value; }
	}

	internal virtual Label BottomLabelOne
	{
		get { return onsetDatePage2Label; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { onsetDatePage2Label = value; }
	}

	internal virtual Label BottomLabelTwo
	{
		get { return onsetDateCaptionPage2Label; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { onsetDateCaptionPage2Label = value; }
	}

	internal virtual Label BottomLabelThree
	{
		get { return insTerminateDatePage2Label; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { insTerminateDatePage2Label = value; }
	}

	/// <summary>
	/// Backed by insNoPage2Label; reference swap only.
	/// </summary>
	internal virtual Label BottomLabelFour
	{
		get { return insNoPage2Label; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { insNoPage2Label = value; }
	}

	internal virtual Label BottomLabelFive
	{
		get { return label10; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label10 = value; }
	}

	internal virtual Label BottomLabelSix
	{
		get { return label12; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { label12 = value; }
	}

	/// <summary>
	/// Backed by expiredPage2Label; like every plain property here, its setter only replaces the
	/// field under the instance lock.
	/// </summary>
	internal virtual Label BottomLabelSeven
	{
		get { return expiredPage2Label; }
		[MethodImpl(MethodImplOptions.Synchronized)]
		set { expiredPage2Label = value; }
	}
}
