/*
 * Wraps the form's controls in properties so that each control's event handlers follow whichever
 * instance is stored in its backing field. A getter hands back the field as it stands. Where a
 * setter binds events, it first removes the form's handlers from the control currently held, then
 * stores the new control, then adds the same handlers to it. Setters for labels, panels, group
 * boxes and the sizer only replace the field. Every setter is marked Synchronized, so setters on
 * one form instance never overlap, while getters run without that lock. Five image radio buttons
 * share one CheckedChanged handler, and two pairs of paging buttons carry both a Paint handler and
 * a Click handler.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Peaks.Common64;

using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;


namespace EvviZo
{
	public partial class FormConsultHistory : System.Windows.Forms.Form
	{
		/// <summary>
		/// Exposes ekarteAddConsultButton and keeps ekarteAddConsultButton_Click attached to
		/// whichever Button that field holds. Assign through this property rather than the field:
		/// writing the field directly skips the move, which leaves the handler on the old button
		/// and off the new one.
		/// </summary>
		internal virtual Button ConsultPanel28
		{
			// Reads the field once into a local and returns it. No lock is taken, and a reference
			// read is atomic, so a read that races a setter sees either the old control or the new
			// one, never a mix.
			get
			{
                Button tempLocalVar = ekarteAddConsultButton;
                return tempLocalVar;
			}
			// Synchronized on an instance member locks on the form object itself. The detach,
			// assign and attach steps of two concurrent setters on the same form therefore cannot
			// interleave and leave a handler on the wrong control.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                // A delegate made from the same method and the same target compares equal to the
                // one added earlier, so the -= below finds and removes that earlier subscription
                // even though this delegate is a new object.
                System.EventHandler eventDelegate = ekarteAddConsultButton_Click;
                // Removing from the old control before replacing it matters. Without this step the
                // old Button would keep calling the handler after the form has let go of it, and
                // the click code would run for a control the form no longer holds.
                if (ekarteAddConsultButton != null)
                {
                    ekarteAddConsultButton.Click -= eventDelegate;
                }
                // Worked case: with button A held, assigning B removes the handler from A, stores
                // B, then adds it to B, so exactly one button raises it. Assigning A again while A
                // is held removes and re-adds the handler, leaving one subscription rather than
                // two.
                ekarteAddConsultButton = value;
                // When null is assigned, the field is cleared and nothing is attached, so the
                // handler has no source until a non-null Button is set again.
                if (ekarteAddConsultButton != null)
                {
                    ekarteAddConsultButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Same detach, assign, attach sequence for ekarteConsultDateTodayButton, bound to
		/// ekarteConsultDateTodayButton_Click.
		/// </summary>
		internal virtual Button ConsultPanel29
		{
			get
			{
                Button tempLocalVar = ekarteConsultDateTodayButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteConsultDateTodayButton_Click;
                if (ekarteConsultDateTodayButton != null)
                {
                    ekarteConsultDateTodayButton.Click -= eventDelegate;
                }
                ekarteConsultDateTodayButton = value;
                if (ekarteConsultDateTodayButton != null)
                {
                    ekarteConsultDateTodayButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Wraps ekarteConsultDateNextButton, which carries two handlers, Paint and Click. Both are
		/// moved together, so the button never ends up with only one of the pair.
		/// </summary>
		internal virtual Button ConsultPanel30
		{
			get
			{
                Button tempLocalVar = ekarteConsultDateNextButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                // Both delegates are built before either branch runs, so the same pair removed
                // from the old button is the pair added to the new one. The Paint handler runs on
                // every redraw of the button, not only once.
                System.Windows.Forms.PaintEventHandler eventDelegate = ekarteConsultDateNextButton_Paint;
                System.EventHandler eventDelegate1 = ekarteConsultDateNextButton_Click;
                if (ekarteConsultDateNextButton != null)
                {
                    ekarteConsultDateNextButton.Paint -= eventDelegate;
                    ekarteConsultDateNextButton.Click -= eventDelegate1;
				}
				// Nulling the field here drops both subscriptions at once. A later non-null
				// assignment restores Paint and Click together.
				ekarteConsultDateNextButton = value;
				if (ekarteConsultDateNextButton != null)
				{
					ekarteConsultDateNextButton.Paint += eventDelegate;
					ekarteConsultDateNextButton.Click += eventDelegate1;
				}
			}
		}

		/// <summary>
		/// Mirror of ConsultPanel30 for ekarteConsultDatePrevButton, with its own Paint and Click
		/// handlers moved as a pair.
		/// </summary>
		internal virtual Button ConsultPanel31
		{
			get
			{
                Button tempLocalVar = ekarteConsultDatePrevButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                // The Paint delegate is listed first in both the removal and the addition. The
                // order does not change which handlers end up attached, only the order of
                // subscription.
                System.Windows.Forms.PaintEventHandler eventDelegate = ekarteConsultDatePrevButton_Paint;
                System.EventHandler eventDelegate1 = ekarteConsultDatePrevButton_Click;
                if (ekarteConsultDatePrevButton != null)
                {
                    ekarteConsultDatePrevButton.Paint -= eventDelegate;
                    ekarteConsultDatePrevButton.Click -= eventDelegate1;
				}
				ekarteConsultDatePrevButton = value;
				if (ekarteConsultDatePrevButton != null)
				{
					ekarteConsultDatePrevButton.Paint += eventDelegate;
					ekarteConsultDatePrevButton.Click += eventDelegate1;
				}
			}
		}

		/// <summary>
		/// Wraps ekarteConsultDateLabel. No events are bound, so the setter only swaps the field,
		/// yet it still takes the form lock like the event-binding setters.
		/// </summary>
		internal virtual Label TitleLabel
		{
			get
			{
                Label tempLocalVar = ekarteConsultDateLabel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteConsultDateLabel = value;
			}
		}

		/// <summary>
		/// Keeps ekarteMovieAddButton_Click on whichever Button ekarteMovieAddButton holds. The
		/// sequence is the same as ConsultPanel28: remove from old, store, add to new.
		/// </summary>
		internal virtual Button ConsultPanel32
		{
			get
			{
                Button tempLocalVar = ekarteMovieAddButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteMovieAddButton_Click;
                if (ekarteMovieAddButton != null)
                {
                    ekarteMovieAddButton.Click -= eventDelegate;
                }
                ekarteMovieAddButton = value;
                if (ekarteMovieAddButton != null)
                {
                    ekarteMovieAddButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Keeps ekarteSpecAddButton_Click attached to the current ekarteSpecAddButton. Assigning
		/// null leaves that handler with no button.
		/// </summary>
		internal virtual Button ConsultPanel33
		{
			get
			{
                Button tempLocalVar = ekarteSpecAddButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteSpecAddButton_Click;
                if (ekarteSpecAddButton != null)
                {
                    ekarteSpecAddButton.Click -= eventDelegate;
                }
                ekarteSpecAddButton = value;
                if (ekarteSpecAddButton != null)
                {
                    ekarteSpecAddButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Binds ektePdfAddButton_Click to ektePdfAddButton. Each of these button properties owns a
		/// distinct handler, so moving one button does not touch the others' subscriptions.
		/// </summary>
		internal virtual Button ConsultPanel34
		{
			get
			{
                Button tempLocalVar = ektePdfAddButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ektePdfAddButton_Click;
                if (ektePdfAddButton != null)
                {
                    ektePdfAddButton.Click -= eventDelegate;
                }
                ektePdfAddButton = value;
                if (ektePdfAddButton != null)
                {
                    ektePdfAddButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Binds ekarteImgAddButton_Click to the Button held in ekarteImgAddButton, using the
		/// remove-then-add order that prevents double subscription on reassignment.
		/// </summary>
		internal virtual Button ConsultPanel35
		{
			get
			{
                Button tempLocalVar = ekarteImgAddButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteImgAddButton_Click;
                if (ekarteImgAddButton != null)
                {
                    ekarteImgAddButton.Click -= eventDelegate;
                }
                ekarteImgAddButton = value;
                if (ekarteImgAddButton != null)
                {
                    ekarteImgAddButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Binds ekarteSchemaAddButton_Click to ekarteSchemaAddButton. Reassigning the same
		/// instance leaves exactly one subscription.
		/// </summary>
		internal virtual Button ConsultPanel36
		{
			get
			{
                Button tempLocalVar = ekarteSchemaAddButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteSchemaAddButton_Click;
                if (ekarteSchemaAddButton != null)
                {
                    ekarteSchemaAddButton.Click -= eventDelegate;
                }
                ekarteSchemaAddButton = value;
                if (ekarteSchemaAddButton != null)
                {
                    ekarteSchemaAddButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Binds ektePrescriptionAddButton_Click to ektePrescriptionAddButton, with the same null
		/// handling: null clears the field and attaches nothing.
		/// </summary>
		internal virtual Button ConsultPanel37
		{
			get
			{
                Button tempLocalVar = ektePrescriptionAddButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ektePrescriptionAddButton_Click;
                if (ektePrescriptionAddButton != null)
                {
                    ektePrescriptionAddButton.Click -= eventDelegate;
                }
                ektePrescriptionAddButton = value;
                if (ektePrescriptionAddButton != null)
                {
                    ektePrescriptionAddButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Binds ekarteTreatAddButton_Click to ekarteTreatAddButton. The lock keeps this swap from
		/// interleaving with any other setter on the form.
		/// </summary>
		internal virtual Button ConsultPanel38
		{
			get
			{
                Button tempLocalVar = ekarteTreatAddButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteTreatAddButton_Click;
                if (ekarteTreatAddButton != null)
                {
                    ekarteTreatAddButton.Click -= eventDelegate;
                }
                ekarteTreatAddButton = value;
                if (ekarteTreatAddButton != null)
                {
                    ekarteTreatAddButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Binds ekarteMemoAddButton_Click to ekarteMemoAddButton through the usual remove, store,
		/// add sequence.
		/// </summary>
		internal virtual Button ConsultPanel39
		{
			get
			{
                Button tempLocalVar = ekarteMemoAddButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteMemoAddButton_Click;
                if (ekarteMemoAddButton != null)
                {
                    ekarteMemoAddButton.Click -= eventDelegate;
                }
                ekarteMemoAddButton = value;
                if (ekarteMemoAddButton != null)
                {
                    ekarteMemoAddButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Binds ekarteMedRecAddButton_Click to ekarteMedRecAddButton. The handler follows the
		/// control stored in the field, not the property.
		/// </summary>
		internal virtual Button ConsultPanel40
		{
			get
			{
                Button tempLocalVar = ekarteMedRecAddButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteMedRecAddButton_Click;
                if (ekarteMedRecAddButton != null)
                {
                    ekarteMedRecAddButton.Click -= eventDelegate;
                }
                ekarteMedRecAddButton = value;
                if (ekarteMedRecAddButton != null)
                {
                    ekarteMedRecAddButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Binds ekarteSoapAddButton_Click to ekarteSoapAddButton. This is the last of the
		/// single-Click Button wrappers in this run.
		/// </summary>
		internal virtual Button ConsultPanel41
		{
			get
			{
                Button tempLocalVar = ekarteSoapAddButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteSoapAddButton_Click;
                if (ekarteSoapAddButton != null)
                {
                    ekarteSoapAddButton.Click -= eventDelegate;
                }
                ekarteSoapAddButton = value;
                if (ekarteSoapAddButton != null)
                {
                    ekarteSoapAddButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Wraps a DropDownButton rather than a Button, moving ekarteYobouAddDropDownButton_Click
		/// between instances. Only Click is bound, so any other event of that control is left as
		/// the caller set it.
		/// </summary>
		internal virtual DropDownButton ContentPanel
		{
			get
			{
                DropDownButton tempLocalVar = ekarteYobouAddDropDownButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteYobouAddDropDownButton_Click;
                if (ekarteYobouAddDropDownButton != null)
                {
                    ekarteYobouAddDropDownButton.Click -= eventDelegate;
                }
                ekarteYobouAddDropDownButton = value;
                if (ekarteYobouAddDropDownButton != null)
                {
                    ekarteYobouAddDropDownButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Same pattern for ekarteKensaAddDropDownButton with ekarteKensaAddDropDownButton_Click;
		/// the previous instance stops raising it once replaced.
		/// </summary>
		internal virtual DropDownButton FilterDropDown2
		{
			get
			{
                DropDownButton tempLocalVar = ekarteKensaAddDropDownButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteKensaAddDropDownButton_Click;
                if (ekarteKensaAddDropDownButton != null)
                {
                    ekarteKensaAddDropDownButton.Click -= eventDelegate;
                }
                ekarteKensaAddDropDownButton = value;
                if (ekarteKensaAddDropDownButton != null)
                {
                    ekarteKensaAddDropDownButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Binds SelectionChangeCommitted on ekarteKensaComboBox. That event is raised when the
		/// user commits a choice, not when code sets SelectedIndex, so filling or presetting the
		/// box from code does not run ekarteKensaComboBox_SelectionChangeCommitted.
		/// </summary>
		internal virtual ComboBox DateComboBox
		{
			get
			{
                ComboBox tempLocalVar = ekarteKensaComboBox;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                // Only this one event is moved. SelectedIndexChanged on this combo box gets no
                // handler from this property.
                System.EventHandler eventDelegate = ekarteKensaComboBox_SelectionChangeCommitted;
                if (ekarteKensaComboBox != null)
                {
                    ekarteKensaComboBox.SelectionChangeCommitted -= eventDelegate;
                }
                ekarteKensaComboBox = value;
                if (ekarteKensaComboBox != null)
                {
                    ekarteKensaComboBox.SelectionChangeCommitted += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Same user-commit binding for ekarteYobouComboBox and
		/// ekarteYobouComboBox_SelectionChangeCommitted, so programmatic selection changes stay
		/// silent here as well.
		/// </summary>
		internal virtual ComboBox TypeComboBox
		{
			get
			{
                ComboBox tempLocalVar = ekarteYobouComboBox;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteYobouComboBox_SelectionChangeCommitted;
                if (ekarteYobouComboBox != null)
                {
                    ekarteYobouComboBox.SelectionChangeCommitted -= eventDelegate;
                }
                ekarteYobouComboBox = value;
                if (ekarteYobouComboBox != null)
                {
                    ekarteYobouComboBox.SelectionChangeCommitted += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteConsultDailyPanel. No events are bound, so replacing the Panel
		/// needs no cleanup here, and any handler added elsewhere to the old Panel stays on it.
		/// </summary>
		internal virtual Panel HeaderPanel
		{
			get
			{
                Panel tempLocalVar = ekarteConsultDailyPanel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteConsultDailyPanel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteMsgNonKarteLabel; the setter just stores the new Label under
		/// the form lock.
		/// </summary>
		internal virtual Label StatusLabel2
		{
			get
			{
                Label tempLocalVar = ekarteMsgNonKarteLabel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteMsgNonKarteLabel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteAddConsultGroupBox. Swapping it does not move child controls;
		/// it only changes which GroupBox the field refers to.
		/// </summary>
		internal virtual GroupBox ContentPanel3
		{
			get
			{
                GroupBox tempLocalVar = ekarteAddConsultGroupBox;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteAddConsultGroupBox = value;
			}
		}

		/// <summary>
		/// Plain wrapper over label18; getter and setter do nothing beyond reading and writing the
		/// field.
		/// </summary>
		internal virtual Label NoteLabel
		{
			get
			{
                Label tempLocalVar = label18;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label18 = value;
			}
		}

		/// <summary>
		/// Plain wrapper over label19, with no event wiring.
		/// </summary>
		internal virtual Label CountLabel
		{
			get
			{
                Label tempLocalVar = label19;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label19 = value;
			}
		}

		/// <summary>
		/// Binds ekarteAddConsultTodayButton_Click to ekarteAddConsultTodayButton, kept distinct
		/// from ekarteConsultDateTodayButton_Click, which ConsultPanel29 binds.
		/// </summary>
		internal virtual Button ConsultPanel42
		{
			get
			{
                Button tempLocalVar = ekarteAddConsultTodayButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteAddConsultTodayButton_Click;
                if (ekarteAddConsultTodayButton != null)
                {
                    ekarteAddConsultTodayButton.Click -= eventDelegate;
                }
                ekarteAddConsultTodayButton = value;
                if (ekarteAddConsultTodayButton != null)
                {
                    ekarteAddConsultTodayButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Binds ekarteConsultHistoryAddSelectDateButton_Click to its Button, again removing it
		/// from the previous instance first.
		/// </summary>
		internal virtual Button ConsultPanel43
		{
			get
			{
                Button tempLocalVar = ekarteConsultHistoryAddSelectDateButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteConsultHistoryAddSelectDateButton_Click;
                if (ekarteConsultHistoryAddSelectDateButton != null)
                {
                    ekarteConsultHistoryAddSelectDateButton.Click -= eventDelegate;
                }
                ekarteConsultHistoryAddSelectDateButton = value;
                if (ekarteConsultHistoryAddSelectDateButton != null)
                {
                    ekarteConsultHistoryAddSelectDateButton.Click += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Wraps dailyWebBrowser and moves two handlers, PreviewKeyDown and DocumentCompleted.
		/// DocumentCompleted is raised when a loaded document finishes, and a page with frames can
		/// raise it more than once per navigation, so the handler may see several calls for one
		/// load.
		/// </summary>
		internal virtual WebBrowser HistoryBrowser
		{
			get
			{
                WebBrowser tempLocalVar = dailyWebBrowser;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                // PreviewKeyDown lets the form see keys before the browser consumes them. It is
                // detached and attached in step with DocumentCompleted, so the two always share
                // one browser instance.
                System.Windows.Forms.PreviewKeyDownEventHandler eventDelegate = dailyWebBrowser_PreviewKeyDown;
                System.Windows.Forms.WebBrowserDocumentCompletedEventHandler eventDelegate1 = dailyWebBrowser_DocumentCompleted;
                if (dailyWebBrowser != null)
                {
                    dailyWebBrowser.PreviewKeyDown -= eventDelegate;
                    dailyWebBrowser.DocumentCompleted -= eventDelegate1;
				}
				dailyWebBrowser = value;
				if (dailyWebBrowser != null)
				{
					dailyWebBrowser.PreviewKeyDown += eventDelegate;
					dailyWebBrowser.DocumentCompleted += eventDelegate1;
				}
			}
		}

		/// <summary>
		/// Binds SelectedIndexChanged on ekarteSpecSelectComboBox. Unlike the
		/// SelectionChangeCommitted handlers above, this one also runs when code changes the
		/// selection, including setting SelectedIndex while loading items.
		/// </summary>
		internal virtual ComboBox FilterDropDown
		{
			get
			{
                ComboBox tempLocalVar = ekarteSpecSelectComboBox;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteSpecSelectComboBox_SelectedIndexChanged;
                if (ekarteSpecSelectComboBox != null)
                {
                    ekarteSpecSelectComboBox.SelectedIndexChanged -= eventDelegate;
                }
                ekarteSpecSelectComboBox = value;
                if (ekarteSpecSelectComboBox != null)
                {
                    ekarteSpecSelectComboBox.SelectedIndexChanged += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Wraps the C1FlexGrid held in ekarteSpecDetailGrid, moving a MouseDoubleClick handler and
		/// an OwnerDrawCell handler together. OwnerDrawCell runs during painting of the cells the
		/// grid is set to owner-draw, so it is called far more often than the double-click handler.
		/// </summary>
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid ChartPanel
		{
			get
			{
                C1.Win.C1FlexGrid.C1FlexGrid tempLocalVar = ekarteSpecDetailGrid;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.Windows.Forms.MouseEventHandler eventDelegate = ekarteSpecDetailGrid_MouseDoubleClick;
                C1.Win.C1FlexGrid.OwnerDrawCellEventHandler eventDelegate1 = ekarteSpecDetailGrid_OwnerDrawCell;
                // The cast to Control makes the MouseDoubleClick subscription use the event as
                // declared on Control. The same cast is used for both the removal and the
                // addition, so they refer to the same event.
                if (ekarteSpecDetailGrid != null)
                {
                    ((System.Windows.Forms.Control)ekarteSpecDetailGrid).MouseDoubleClick -= eventDelegate;
                    ekarteSpecDetailGrid.OwnerDrawCell -= eventDelegate1;
				}
				ekarteSpecDetailGrid = value;
				if (ekarteSpecDetailGrid != null)
				{
					((System.Windows.Forms.Control)ekarteSpecDetailGrid).MouseDoubleClick += eventDelegate;
					ekarteSpecDetailGrid.OwnerDrawCell += eventDelegate1;
				}
			}
		}

		/// <summary>
		/// Plain wrapper over label22.
		/// </summary>
		internal virtual Label DescriptionLabel
		{
			get
			{
                Label tempLocalVar = label22;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label22 = value;
			}
		}

		/// <summary>
		/// Plain wrapper over groupBox10; no events are moved.
		/// </summary>
		internal virtual GroupBox FilterGroupBox
		{
			get
			{
                GroupBox tempLocalVar = groupBox10;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				groupBox10 = value;
			}
		}

		/// <summary>
		/// Returns a RadioButton (ekarteSpecAllRadio) and binds ekarteSpecAllRadio_CheckedChanged.
		/// CheckedChanged is raised both when the radio becomes checked and when it becomes
		/// unchecked, so the handler runs for both transitions.
		/// </summary>
		internal virtual RadioButton ExportButton
		{
			get
			{
                RadioButton tempLocalVar = ekarteSpecAllRadio;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteSpecAllRadio_CheckedChanged;
                if (ekarteSpecAllRadio != null)
                {
                    ekarteSpecAllRadio.CheckedChanged -= eventDelegate;
                }
                ekarteSpecAllRadio = value;
                if (ekarteSpecAllRadio != null)
                {
                    ekarteSpecAllRadio.CheckedChanged += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Also a RadioButton, ekarteSpecSelectDateRadio, with its own
		/// ekarteSpecSelectDateRadio_CheckedChanged. When one of the two radios auto-unchecks the
		/// other in the same container, both handlers fire for a single user click.
		/// </summary>
		internal virtual RadioButton DetailLabel
		{
			get
			{
                RadioButton tempLocalVar = ekarteSpecSelectDateRadio;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteSpecSelectDateRadio_CheckedChanged;
                if (ekarteSpecSelectDateRadio != null)
                {
                    ekarteSpecSelectDateRadio.CheckedChanged -= eventDelegate;
                }
                ekarteSpecSelectDateRadio = value;
                if (ekarteSpecSelectDateRadio != null)
                {
                    ekarteSpecSelectDateRadio.CheckedChanged += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDataInfoPanel.
		/// </summary>
		internal virtual Panel FooterPanel
		{
			get
			{
                Panel tempLocalVar = ekarteImgDataInfoPanel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDataInfoPanel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDataCommentPanel.
		/// </summary>
		internal virtual Panel ToolbarPanel
		{
			get
			{
                Panel tempLocalVar = ekarteImgDataCommentPanel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDataCommentPanel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDataCommentLabel.
		/// </summary>
		internal virtual Label DateLabel2
		{
			get
			{
                Label tempLocalVar = ekarteImgDataCommentLabel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDataCommentLabel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over label25.
		/// </summary>
		internal virtual Label ValueLabel2
		{
			get
			{
                Label tempLocalVar = label25;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label25 = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDataGroupEtcLabel.
		/// </summary>
		internal virtual Label AmountLabel
		{
			get
			{
                Label tempLocalVar = ekarteImgDataGroupEtcLabel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDataGroupEtcLabel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDataGroupSLabel.
		/// </summary>
		internal virtual Label OwnerLabel2
		{
			get
			{
                Label tempLocalVar = ekarteImgDataGroupSLabel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDataGroupSLabel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDataGroupLLabel.
		/// </summary>
		internal virtual Label VisitLabel
		{
			get
			{
                Label tempLocalVar = ekarteImgDataGroupLLabel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDataGroupLLabel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDataCategoryLabel.
		/// </summary>
		internal virtual Label DoctorLabel
		{
			get
			{
                Label tempLocalVar = ekarteImgDataCategoryLabel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDataCategoryLabel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDataFilenameLabel.
		/// </summary>
		internal virtual Label WeightLabel
		{
			get
			{
                Label tempLocalVar = ekarteImgDataFilenameLabel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDataFilenameLabel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over label46. This and the label wrappers that follow bind nothing, so
		/// replacing one only changes the field.
		/// </summary>
		internal virtual Label TemperatureLabel
		{
			get
			{
                Label tempLocalVar = label46;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label46 = value;
			}
		}

		internal virtual Label PulseLabel
		{
			get
			{
                Label tempLocalVar = label58;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label58 = value;
			}
		}

		internal virtual Label MemoLabel
		{
			get
			{
                Label tempLocalVar = label68;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label68 = value;
			}
		}

		internal virtual Label TreatmentLabel
		{
			get
			{
                Label tempLocalVar = label85;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label85 = value;
			}
		}

		internal virtual Label DiagnosisLabel
		{
			get
			{
                Label tempLocalVar = label87;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label87 = value;
			}
		}

		internal virtual Label MedicineLabel
		{
			get
			{
                Label tempLocalVar = label88;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label88 = value;
			}
		}

		internal virtual Label VaccineLabel
		{
			get
			{
                Label tempLocalVar = label89;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label89 = value;
			}
		}

		internal virtual Label ChargeLabel
		{
			get
			{
                Label tempLocalVar = label98;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label98 = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDataPagePanel.
		/// </summary>
		internal virtual Panel ContentPanel2
		{
			get
			{
                Panel tempLocalVar = ekarteImgDataPagePanel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDataPagePanel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekartePageLabel.
		/// </summary>
		internal virtual Label SummaryLabel
		{
			get
			{
                Label tempLocalVar = ekartePageLabel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekartePageLabel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDataPageCountLabel.
		/// </summary>
		internal virtual Label ReminderLabel
		{
			get
			{
                Label tempLocalVar = ekarteImgDataPageCountLabel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDataPageCountLabel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDataPageCurLabel.
		/// </summary>
		internal virtual Label HintLabel
		{
			get
			{
                Label tempLocalVar = ekarteImgDataPageCurLabel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDataPageCurLabel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDataFilterPanel.
		/// </summary>
		internal virtual Panel LeftPanel
		{
			get
			{
                Panel tempLocalVar = ekarteImgDataFilterPanel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDataFilterPanel = value;
			}
		}

		/// <summary>
		/// First of five radio wrappers (Movie, Img, Pdf, Schema, All) that all bind the same
		/// ekarteImgDataRadio_CheckedChanged. That single handler receives changes from every one
		/// of them and can tell them apart only by its sender argument.
		/// </summary>
		internal virtual RadioButton AllRadio
		{
			get
			{
                RadioButton tempLocalVar = ekarteImgDataMovieRadio;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                // Removing this delegate from ekarteImgDataMovieRadio does not affect the other
                // four radios. Delegate removal works per event source, so each radio keeps its
                // own subscription to the shared method.
                System.EventHandler eventDelegate = ekarteImgDataRadio_CheckedChanged;
                if (ekarteImgDataMovieRadio != null)
                {
                    ekarteImgDataMovieRadio.CheckedChanged -= eventDelegate;
                }
                ekarteImgDataMovieRadio = value;
                if (ekarteImgDataMovieRadio != null)
                {
                    ekarteImgDataMovieRadio.CheckedChanged += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Wraps ekarteImgDataImgRadio with the shared handler. Switching the checked radio from
		/// Movie to Img raises CheckedChanged on both, so the shared handler typically runs twice
		/// per switch, once for the unchecked radio and once for the checked one.
		/// </summary>
		internal virtual RadioButton ResetButton
		{
			get
			{
                RadioButton tempLocalVar = ekarteImgDataImgRadio;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteImgDataRadio_CheckedChanged;
                if (ekarteImgDataImgRadio != null)
                {
                    ekarteImgDataImgRadio.CheckedChanged -= eventDelegate;
                }
                ekarteImgDataImgRadio = value;
                if (ekarteImgDataImgRadio != null)
                {
                    ekarteImgDataImgRadio.CheckedChanged += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Wraps ekarteImgDataPdfRadio with the shared ekarteImgDataRadio_CheckedChanged; same
		/// remove, store, add sequence.
		/// </summary>
		internal virtual RadioButton WeekRadio
		{
			get
			{
                RadioButton tempLocalVar = ekarteImgDataPdfRadio;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteImgDataRadio_CheckedChanged;
                if (ekarteImgDataPdfRadio != null)
                {
                    ekarteImgDataPdfRadio.CheckedChanged -= eventDelegate;
                }
                ekarteImgDataPdfRadio = value;
                if (ekarteImgDataPdfRadio != null)
                {
                    ekarteImgDataPdfRadio.CheckedChanged += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Wraps ekarteImgDataSchemaRadio with the shared handler, whatever the property name
		/// suggests about its role.
		/// </summary>
		internal virtual RadioButton ColumnLabel
		{
			get
			{
                RadioButton tempLocalVar = ekarteImgDataSchemaRadio;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteImgDataRadio_CheckedChanged;
                if (ekarteImgDataSchemaRadio != null)
                {
                    ekarteImgDataSchemaRadio.CheckedChanged -= eventDelegate;
                }
                ekarteImgDataSchemaRadio = value;
                if (ekarteImgDataSchemaRadio != null)
                {
                    ekarteImgDataSchemaRadio.CheckedChanged += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Wraps ekarteImgDataAllRadio, the fifth radio bound to ekarteImgDataRadio_CheckedChanged.
		/// </summary>
		internal virtual RadioButton ValueLabel
		{
			get
			{
                RadioButton tempLocalVar = ekarteImgDataAllRadio;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteImgDataRadio_CheckedChanged;
                if (ekarteImgDataAllRadio != null)
                {
                    ekarteImgDataAllRadio.CheckedChanged -= eventDelegate;
                }
                ekarteImgDataAllRadio = value;
                if (ekarteImgDataAllRadio != null)
                {
                    ekarteImgDataAllRadio.CheckedChanged += eventDelegate;
                }
			}
		}

		/// <summary>
		/// Wraps ekarteImgDataNextPageButton with a Paint and a Click handler moved as a pair,
		/// following the layout of ConsultPanel30.
		/// </summary>
		internal virtual Button ConsultPanel44
		{
			get
			{
                Button tempLocalVar = ekarteImgDataNextPageButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                // Both delegates are prepared up front so that the old button loses exactly the
                // pair the new one gains.
                System.Windows.Forms.PaintEventHandler eventDelegate = ekarteImgDataNextPageButton_Paint;
                System.EventHandler eventDelegate1 = ekarteImgDataNextPageButton_Click;
                if (ekarteImgDataNextPageButton != null)
                {
                    ekarteImgDataNextPageButton.Paint -= eventDelegate;
                    ekarteImgDataNextPageButton.Click -= eventDelegate1;
				}
				ekarteImgDataNextPageButton = value;
				if (ekarteImgDataNextPageButton != null)
				{
					ekarteImgDataNextPageButton.Paint += eventDelegate;
					ekarteImgDataNextPageButton.Click += eventDelegate1;
				}
			}
		}

		/// <summary>
		/// Mirror of ConsultPanel44 for ekarteImgDataPrevPageButton, with its own Paint and Click
		/// handlers.
		/// </summary>
		internal virtual Button ConsultPanel45
		{
			get
			{
                Button tempLocalVar = ekarteImgDataPrevPageButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.Windows.Forms.PaintEventHandler eventDelegate = ekarteImgDataPrevPageButton_Paint;
                System.EventHandler eventDelegate1 = ekarteImgDataPrevPageButton_Click;
                if (ekarteImgDataPrevPageButton != null)
                {
                    ekarteImgDataPrevPageButton.Paint -= eventDelegate;
                    ekarteImgDataPrevPageButton.Click -= eventDelegate1;
				}
				ekarteImgDataPrevPageButton = value;
				if (ekarteImgDataPrevPageButton != null)
				{
					ekarteImgDataPrevPageButton.Paint += eventDelegate;
					ekarteImgDataPrevPageButton.Click += eventDelegate1;
				}
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDatasBasePanel.
		/// </summary>
		internal virtual Panel ButtonPanel
		{
			get
			{
                Panel tempLocalVar = ekarteImgDatasBasePanel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDatasBasePanel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDatasPanelC.
		/// </summary>
		internal virtual Panel SidePanel
		{
			get
			{
                Panel tempLocalVar = ekarteImgDatasPanelC;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDatasPanelC = value;
			}
		}

		/// <summary>
		/// Plain wrapper over label99.
		/// </summary>
		internal virtual Label TitleCaptionLabel
		{
			get
			{
                Label tempLocalVar = label99;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label99 = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDatasPanelB.
		/// </summary>
		internal virtual Panel BottomPanel
		{
			get
			{
                Panel tempLocalVar = ekarteImgDatasPanelB;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDatasPanelB = value;
			}
		}

		/// <summary>
		/// Plain wrapper over label100.
		/// </summary>
		internal virtual Label NoteCaptionLabel
		{
			get
			{
                Label tempLocalVar = label100;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label100 = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteImgDatasPanelA.
		/// </summary>
		internal virtual Panel ListPanel
		{
			get
			{
                Panel tempLocalVar = ekarteImgDatasPanelA;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteImgDatasPanelA = value;
			}
		}

		/// <summary>
		/// Plain wrapper over label101.
		/// </summary>
		internal virtual Label OwnerCaptionLabel
		{
			get
			{
                Label tempLocalVar = label101;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label101 = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteMsgNonItemsLabel.
		/// </summary>
		internal virtual Label DateCaptionLabel
		{
			get
			{
                Label tempLocalVar = ekarteMsgNonItemsLabel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteMsgNonItemsLabel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over ekarteMsgNonHistoryLabel.
		/// </summary>
		internal virtual Label TypeCaptionLabel
		{
			get
			{
                Label tempLocalVar = ekarteMsgNonHistoryLabel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ekarteMsgNonHistoryLabel = value;
			}
		}

		/// <summary>
		/// Plain wrapper over the C1SizerLight held in sizerLight. No events are bound, so
		/// assigning a new sizer only changes the reference the form holds.
		/// </summary>
		internal virtual C1.Win.C1Sizer.C1SizerLight LayoutSizer
		{
			get
			{
                C1.Win.C1Sizer.C1SizerLight tempLocalVar = sizerLight;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				sizerLight = value;
			}
		}

		/// <summary>
		/// Plain wrapper over kyokenNoLabel; only the field is written.
		/// </summary>
		internal virtual Label ErrorLabel
		{
			get
			{
                Label tempLocalVar = kyokenNoLabel;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				kyokenNoLabel = value;
			}
		}

		/// <summary>
		/// Binds ekarteViewerButton_Click to ekarteViewerButton, the last event-moving wrapper
		/// here, using the same remove, store, add order and the same null behaviour as the other
		/// Click wrappers.
		/// </summary>
		internal virtual Button ConsultPanel46
		{
			get
			{
                Button tempLocalVar = ekarteViewerButton;
                return tempLocalVar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler eventDelegate = ekarteViewerButton_Click;
                if (ekarteViewerButton != null)
                {
                    ekarteViewerButton.Click -= eventDelegate;
                }
                ekarteViewerButton = value;
                if (ekarteViewerButton != null)
                {
                    ekarteViewerButton.Click += eventDelegate;
                }
			}
		}


	}

}
