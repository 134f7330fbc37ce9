/*
 * Wraps the form's designer fields in internal virtual properties. Many property names do not
 * match the field they return (NextButton returns label56, CloseButton returns kyPrintButton), so
 * go by the getter when tracing a control. Each setter is marked Synchronized, which locks on the
 * form instance while the field is swapped. Setters for controls that raise events first unhook
 * the form's handler from the control being replaced, store the new control, and then hook the
 * handler onto it. Setting null unhooks the old control and leaves the field empty with nothing
 * attached.
 */
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using C1.Win.BarCode;
using C1.Win.C1Chart;
using C1.Win.C1Command;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo;

public partial class FormConsultHistory : Form
{
	/// <summary>
	/// Plain pass-through: the getter returns label56 and the setter only stores the new label,
	/// because no event of this label is handled here.
	/// </summary>
	internal virtual Label NextButton
	{
		get
		{
			return label56;
		}
		// MethodImplOptions.Synchronized on a setter takes the instance lock for the whole
		// assignment. Two threads swapping the same field therefore cannot interleave, but the
		// getter takes no lock.
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			label56 = value;
		}
	}

	internal virtual Panel ExportDropDown
	{
		get
		{
			return panel14;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			panel14 = value;
		}
	}

	internal virtual Label SaveButton
	{
		get
		{
			return nomiNameLabel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			nomiNameLabel = value;
		}
	}

	internal virtual Label DateLabel
	{
		get
		{
			return nomiDateLabel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			nomiDateLabel = value;
		}
	}

	internal virtual Label NameLabel
	{
		get
		{
			return nomiDateNextLabel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			nomiDateNextLabel = value;
		}
	}

	internal virtual Label OwnerLabel
	{
		get
		{
			return label59;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			label59 = value;
		}
	}

	/// <summary>
	/// Exposes nomiEditButton under the name ClearButton. Clicks on whichever button is stored here
	/// go to nomiEditButton_Click.
	/// </summary>
	internal virtual Button ClearButton
	{
		get
		{
			return nomiEditButton;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			// A new delegate is built on each call, yet -= still finds the one added earlier,
			// because delegates compare equal when they share target and method.
			EventHandler value2 = nomiEditButton_Click;
			// The null check covers the first assignment, when there is no earlier button to
			// unhook from.
			if (nomiEditButton != null)
			{
				nomiEditButton.Click -= value2;
			}
			// The field is replaced between the unhook and the hook, so the handler ends up only
			// on the new button. Assigning the same button again removes the subscription and adds
			// it back, which leaves one.
			nomiEditButton = value;
			if (nomiEditButton != null)
			{
				nomiEditButton.Click += value2;
			}
		}
	}

	/// <summary>
	/// Returns kyPrintButton and keeps kyPrintButton_Click attached to it, whatever the property
	/// name suggests.
	/// </summary>
	internal virtual Button CloseButton
	{
		get
		{
			return kyPrintButton;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = kyPrintButton_Click;
			if (kyPrintButton != null)
			{
				kyPrintButton.Click -= value2;
			}
			kyPrintButton = value;
			if (kyPrintButton != null)
			{
				kyPrintButton.Click += value2;
			}
		}
	}

	/// <summary>
	/// A Button is exposed here under the name ListPanel2; it is kyDelButton, wired to
	/// kyDelButton_Click.
	/// </summary>
	internal virtual Button ListPanel2
	{
		get
		{
			return kyDelButton;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = kyDelButton_Click;
			if (kyDelButton != null)
			{
				kyDelButton.Click -= value2;
			}
			kyDelButton = value;
			if (kyDelButton != null)
			{
				kyDelButton.Click += value2;
			}
		}
	}

	internal virtual Panel DetailGrid
	{
		get
		{
			return panel13;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			panel13 = value;
		}
	}

	internal virtual Label WeightLabel2
	{
		get
		{
			return kyAreaLabel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			kyAreaLabel = value;
		}
	}

	internal virtual Label UnitLabel
	{
		get
		{
			return kyDateCapLabel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			kyDateCapLabel = value;
		}
	}

	/// <summary>
	/// Wraps kyokenEditButton and moves kyokenEditButton_Click along with it.
	/// </summary>
	internal virtual Button ExportButton2
	{
		get
		{
			return kyokenEditButton;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = kyokenEditButton_Click;
			if (kyokenEditButton != null)
			{
				kyokenEditButton.Click -= value2;
			}
			kyokenEditButton = value;
			if (kyokenEditButton != null)
			{
				kyokenEditButton.Click += value2;
			}
		}
	}

	internal virtual Panel FilterPanel
	{
		get
		{
			return consultHistoryPanel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			consultHistoryPanel = value;
		}
	}

	/// <summary>
	/// DropDownButton is wired through MouseClick rather than Click, so its handler receives
	/// MouseEventArgs and can read which button was pressed and where.
	/// </summary>
	internal virtual DropDownButton ViewDropDown
	{
		get
		{
			return kyDropDownButton;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			// The handler type is MouseEventHandler to match the MouseClick event signature.
			MouseEventHandler value2 = kyDropDownButton_MouseClick;
			if (kyDropDownButton != null)
			{
				kyDropDownButton.MouseClick -= value2;
			}
			kyDropDownButton = value;
			if (kyDropDownButton != null)
			{
				kyDropDownButton.MouseClick += value2;
			}
		}
	}

	internal virtual Panel FooterPanel2
	{
		get
		{
			return imageDataPanelB;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			imageDataPanelB = value;
		}
	}

	/// <summary>
	/// Despite the name, the field is imageDataNextPageButton and the handler is
	/// imageDataNextPageButton_Click.
	/// </summary>
	internal virtual Button SaveButton2
	{
		get
		{
			return imageDataNextPageButton;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = imageDataNextPageButton_Click;
			if (imageDataNextPageButton != null)
			{
				imageDataNextPageButton.Click -= value2;
			}
			imageDataNextPageButton = value;
			if (imageDataNextPageButton != null)
			{
				imageDataNextPageButton.Click += value2;
			}
		}
	}

	/// <summary>
	/// Wraps imageDataPrevPageButton with its page-back handler, imageDataPrevPageButton_Click.
	/// </summary>
	internal virtual Button DeleteButton
	{
		get
		{
			return imageDataPrevPageButton;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = imageDataPrevPageButton_Click;
			if (imageDataPrevPageButton != null)
			{
				imageDataPrevPageButton.Click -= value2;
			}
			imageDataPrevPageButton = value;
			if (imageDataPrevPageButton != null)
			{
				imageDataPrevPageButton.Click += value2;
			}
		}
	}

	internal virtual Panel ButtonPanel2
	{
		get
		{
			return imageDataPanelA;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			imageDataPanelA = value;
		}
	}

	internal virtual Label SubjectLabel
	{
		get
		{
			return pageLabel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			pageLabel = value;
		}
	}

	internal virtual Label RemarkLabel
	{
		get
		{
			return imageDataPageCountLabel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			imageDataPageCountLabel = value;
		}
	}

	internal virtual Label ReferenceLabel
	{
		get
		{
			return imageDataPageCurLabel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			imageDataPageCurLabel = value;
		}
	}

	internal virtual GroupBox ImageDataGroupBox
	{
		get
		{
			return imageDataGroupBox;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			imageDataGroupBox = value;
		}
	}

	/// <summary>
	/// The four image-data radio buttons (PDF, all, movie, image) all share one handler,
	/// imageDataRadio_Click. That handler must tell them apart through its sender argument.
	/// </summary>
	internal virtual RadioButton ImageDataPdfRadio
	{
		get
		{
			return imageDataPdfRadio;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = imageDataRadio_Click;
			if (imageDataPdfRadio != null)
			{
				imageDataPdfRadio.Click -= value2;
			}
			imageDataPdfRadio = value;
			if (imageDataPdfRadio != null)
			{
				imageDataPdfRadio.Click += value2;
			}
		}
	}

	internal virtual RadioButton ImageDataAllRadio
	{
		get
		{
			return imageDataAllRadio;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = imageDataRadio_Click;
			if (imageDataAllRadio != null)
			{
				imageDataAllRadio.Click -= value2;
			}
			imageDataAllRadio = value;
			if (imageDataAllRadio != null)
			{
				imageDataAllRadio.Click += value2;
			}
		}
	}

	/// <summary>
	/// YearRadioButton is the movie radio, imageDataMovieRadio, and it shares imageDataRadio_Click
	/// with the other three.
	/// </summary>
	internal virtual RadioButton YearRadioButton
	{
		get
		{
			return imageDataMovieRadio;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = imageDataRadio_Click;
			if (imageDataMovieRadio != null)
			{
				imageDataMovieRadio.Click -= value2;
			}
			imageDataMovieRadio = value;
			if (imageDataMovieRadio != null)
			{
				imageDataMovieRadio.Click += value2;
			}
		}
	}

	internal virtual RadioButton ImageDataImgRadio
	{
		get
		{
			return imageDataImgRadio;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = imageDataRadio_Click;
			if (imageDataImgRadio != null)
			{
				imageDataImgRadio.Click -= value2;
			}
			imageDataImgRadio = value;
			if (imageDataImgRadio != null)
			{
				imageDataImgRadio.Click += value2;
			}
		}
	}

	/// <summary>
	/// Only SelectedIndexChanged is wired. Setting SelectedIndex in code therefore also runs
	/// kensaFormatComboBox_SelectedIndexChanged.
	/// </summary>
	internal virtual ComboBox KensaFormatComboBox
	{
		get
		{
			return kensaFormatComboBox;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = kensaFormatComboBox_SelectedIndexChanged;
			if (kensaFormatComboBox != null)
			{
				kensaFormatComboBox.SelectedIndexChanged -= value2;
			}
			kensaFormatComboBox = value;
			if (kensaFormatComboBox != null)
			{
				kensaFormatComboBox.SelectedIndexChanged += value2;
			}
		}
	}

	internal virtual C1Chart Chart
	{
		get
		{
			return chart;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			chart = value;
		}
	}

	/// <summary>
	/// The C1FlexGrid is exposed as SortDropDown. Its setter moves two handlers together,
	/// OwnerDrawCell and Paint, so both always follow the same grid.
	/// </summary>
	internal virtual C1FlexGrid SortDropDown
	{
		get
		{
			return historyGrid;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			OwnerDrawCellEventHandler value2 = historyGrid_OwnerDrawCell;
			PaintEventHandler value3 = historyGrid_Paint;
			// The casts select the base type that declares each event: OwnerDrawCell comes from
			// C1FlexGridBase and Paint from Control.
			if (historyGrid != null)
			{
				((C1FlexGridBase)historyGrid).OwnerDrawCell -= value2;
				((Control)historyGrid).Paint -= value3;
			}
			// Both handlers come off the old grid before the field changes and go onto the new
			// grid after, keeping the pair in step.
			historyGrid = value;
			if (historyGrid != null)
			{
				((C1FlexGridBase)historyGrid).OwnerDrawCell += value2;
				((Control)historyGrid).Paint += value3;
			}
		}
	}

	/// <summary>
	/// Each typical radio has its own click handler, unlike the image-data radios. Note the
	/// property order 1, 3, 2.
	/// </summary>
	internal virtual RadioButton Typical1Radio
	{
		get
		{
			return typical1Radio;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = typical1Radio_Click;
			if (typical1Radio != null)
			{
				typical1Radio.Click -= value2;
			}
			typical1Radio = value;
			if (typical1Radio != null)
			{
				typical1Radio.Click += value2;
			}
		}
	}

	internal virtual RadioButton Typical3Radio
	{
		get
		{
			return typical3Radio;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = typical3Radio_Click;
			if (typical3Radio != null)
			{
				typical3Radio.Click -= value2;
			}
			typical3Radio = value;
			if (typical3Radio != null)
			{
				typical3Radio.Click += value2;
			}
		}
	}

	internal virtual RadioButton Typical2Radio
	{
		get
		{
			return typical2Radio;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = typical2Radio_Click;
			if (typical2Radio != null)
			{
				typical2Radio.Click -= value2;
			}
			typical2Radio = value;
			if (typical2Radio != null)
			{
				typical2Radio.Click += value2;
			}
		}
	}

	/// <summary>
	/// Hooks SelectedTabChanged, which fires after the tab has changed, onto the docking tab
	/// control.
	/// </summary>
	internal virtual C1DockingTab KenTab
	{
		get
		{
			return kenTab;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = kenTab_SelectedTabChanged;
			if (kenTab != null)
			{
				kenTab.SelectedTabChanged -= value2;
			}
			kenTab = value;
			if (kenTab != null)
			{
				kenTab.SelectedTabChanged += value2;
			}
		}
	}

	internal virtual C1DockingTabPage KenTabPage7
	{
		get
		{
			return kenTabPage7;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			kenTabPage7 = value;
		}
	}

	internal virtual C1DockingTabPage KenTabPage8
	{
		get
		{
			return kenTabPage8;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			kenTabPage8 = value;
		}
	}

	internal virtual Panel DetailPanel
	{
		get
		{
			return graphPanel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			graphPanel = value;
		}
	}

	/// <summary>
	/// RefreshButton holds kngraphCloseButton and is wired to kngraphCloseButton_Click.
	/// </summary>
	internal virtual Button RefreshButton
	{
		get
		{
			return kngraphCloseButton;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = kngraphCloseButton_Click;
			if (kngraphCloseButton != null)
			{
				kngraphCloseButton.Click -= value2;
			}
			kngraphCloseButton = value;
			if (kngraphCloseButton != null)
			{
				kngraphCloseButton.Click += value2;
			}
		}
	}

	/// <summary>
	/// The two display-mode radios each get their own handler, dispHistoryRadio_Click and
	/// dispOneRadio_Click.
	/// </summary>
	internal virtual RadioButton DispHistoryRadio
	{
		get
		{
			return dispHistoryRadio;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = dispHistoryRadio_Click;
			if (dispHistoryRadio != null)
			{
				dispHistoryRadio.Click -= value2;
			}
			dispHistoryRadio = value;
			if (dispHistoryRadio != null)
			{
				dispHistoryRadio.Click += value2;
			}
		}
	}

	internal virtual RadioButton DispOneRadio
	{
		get
		{
			return dispOneRadio;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = dispOneRadio_Click;
			if (dispOneRadio != null)
			{
				dispOneRadio.Click -= value2;
			}
			dispOneRadio = value;
			if (dispOneRadio != null)
			{
				dispOneRadio.Click += value2;
			}
		}
	}

	internal virtual Label ConsultPanel01
	{
		get
		{
			return label4;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			label4 = value;
		}
	}

	internal virtual Label ConsultPanel02
	{
		get
		{
			return label5;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			label5 = value;
		}
	}

	internal virtual Panel ActionPanel
	{
		get
		{
			return infoMaxCheckPanel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			infoMaxCheckPanel = value;
		}
	}

	internal virtual Label ConsultPanel03
	{
		get
		{
			return label7;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			label7 = value;
		}
	}

	internal virtual Label ConsultPanel04
	{
		get
		{
			return infoMaxCheckLabel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			infoMaxCheckLabel = value;
		}
	}

	internal virtual Label ConsultPanel05
	{
		get
		{
			return nonKarteMsgLabel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			nonKarteMsgLabel = value;
		}
	}

	internal virtual Label ConsultPanel06
	{
		get
		{
			return karteDateLabel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			karteDateLabel = value;
		}
	}

	/// <summary>
	/// ConfirmButton holds addConsultButton, wired to addConsultButton_Click.
	/// </summary>
	internal virtual Button ConfirmButton
	{
		get
		{
			return addConsultButton;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = addConsultButton_Click;
			if (addConsultButton != null)
			{
				addConsultButton.Click -= value2;
			}
			addConsultButton = value;
			if (addConsultButton != null)
			{
				addConsultButton.Click += value2;
			}
		}
	}

	/// <summary>
	/// The vital-signs user control raises its own Edit event, typed
	/// UserCtrlVital.EditEventHandler. It is moved the same way as the button Click events.
	/// </summary>
	internal virtual UserCtrlVital VitalControl
	{
		get
		{
			return vitalControl;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			UserCtrlVital.EditEventHandler value2 = vitalControl_Edit;
			if (vitalControl != null)
			{
				vitalControl.Edit -= value2;
			}
			vitalControl = value;
			if (vitalControl != null)
			{
				vitalControl.Edit += value2;
			}
		}
	}

	internal virtual LabelEx KarteAttendingLabel
	{
		get
		{
			return karteAttendingLabel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			karteAttendingLabel = value;
		}
	}

	internal virtual LabelEx KarteAttendingCapLabel
	{
		get
		{
			return karteAttendingCapLabel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			karteAttendingCapLabel = value;
		}
	}

	/// <summary>
	/// ResetButton2 holds benExamButton, whose clicks run benExamButton_Click.
	/// </summary>
	internal virtual Button ResetButton2
	{
		get
		{
			return benExamButton;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler value2 = benExamButton_Click;
			if (benExamButton != null)
			{
				benExamButton.Click -= value2;
			}
			benExamButton = value;
			if (benExamButton != null)
			{
				benExamButton.Click += value2;
			}
		}
	}

	internal virtual Panel TopPanel
	{
		get
		{
			return fkHistoryPanel;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			fkHistoryPanel = value;
		}
	}

	/// <summary>
	/// Like ViewDropDown, this drop-down button is wired through MouseClick.
	/// </summary>
	internal virtual DropDownButton FkNewDropDownButton
	{
		get
		{
			return fkNewDropDownButton;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			MouseEventHandler value2 = fkNewDropDownButton_MouseClick;
			if (fkNewDropDownButton != null)
			{
				fkNewDropDownButton.MouseClick -= value2;
			}
			fkNewDropDownButton = value;
			if (fkNewDropDownButton != null)
			{
				fkNewDropDownButton.MouseClick += value2;
			}
		}
	}
}
