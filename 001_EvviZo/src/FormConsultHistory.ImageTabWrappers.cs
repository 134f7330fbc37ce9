/*
 * Exposes the form's image-tab controls through internal virtual properties. Each getter returns a
 * backing field, and each setter replaces that field. For buttons, drop-down buttons, grids and
 * some labels, the setter first removes the form's handler from the control it currently holds. It
 * then stores the new control and adds the same handler to it, so events follow whichever control
 * is assigned. Setters for the other panels and labels only store the reference. Every setter is
 * marked Synchronized, so on one form instance no two setters run at the same time, but the
 * getters take no lock.
 */
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
		/// <summary>
		/// Every wiring setter below follows the same remove, store, add order. Removing the
		/// handler before overwriting the field means the old button no longer raises
		/// fkPrintButton_Click into this form. Because removal comes before adding, assigning the
		/// same button twice leaves one subscription, not two: the count goes from one to zero,
		/// then back to one.
		/// </summary>
		internal virtual Button ActionButton01
		{
			get
			{
				return fkPrintButton;
			}
			// Synchronized on an instance member locks this form object for the whole setter. The
			// getter above is not marked, so a read on another thread can return the new button
			// before its Click handler has been added.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// A new delegate is built on each call, but delegate removal compares target and
				// method. The -= below therefore still finds the delegate that an earlier set
				// added.
				EventHandler value2 = fkPrintButton_Click;
				// The null check covers the first assignment, when the field is still unset, and
				// any earlier assignment of null.
				if (fkPrintButton != null)
				{
					fkPrintButton.Click -= value2;
				}

				fkPrintButton = value;
				// Assigning null is allowed. The old button is unhooked, nothing is attached, and
				// the getter then returns null.
				if (fkPrintButton != null)
				{
					fkPrintButton.Click += value2;
				}
			}
		}

		internal virtual Button ActionButton02
		{
			get
			{
				return fkDelButton;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = fkDelButton_Click;
				if (fkDelButton != null)
				{
					fkDelButton.Click -= value2;
				}

				fkDelButton = value;
				if (fkDelButton != null)
				{
					fkDelButton.Click += value2;
				}
			}
		}

		internal virtual Button ActionButton03
		{
			get
			{
				return fkEditButton;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = fkEditButton_Click;
				if (fkEditButton != null)
				{
					fkEditButton.Click -= value2;
				}

				fkEditButton = value;
				if (fkEditButton != null)
				{
					fkEditButton.Click += value2;
				}
			}
		}

		/// <summary>
		/// Panels have no event wiring here. The setter only swaps the reference, so assigning a
		/// different panel changes nothing about which handlers run.
		/// </summary>
		internal virtual Panel Panel01
		{
			get
			{
				return fkExamVer1Panel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				fkExamVer1Panel = value;
			}
		}

		internal virtual Label ConsultPanel07
		{
			get
			{
				return fkDateLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// This label is watched on TextChanged rather than a mouse event.
				// fkDateLabel_TextChanged runs on every change to the label's Text made after this
				// setter has run, including the form's own assignments. Text set before the label
				// is assigned here raises nothing into that handler.
				EventHandler value2 = fkDateLabel_TextChanged;
				if (fkDateLabel != null)
				{
					fkDateLabel.TextChanged -= value2;
				}

				fkDateLabel = value;
				if (fkDateLabel != null)
				{
					fkDateLabel.TextChanged += value2;
				}
			}
		}

		/// <summary>
		/// This is a plain store. Handlers attached directly to the old label stay on it, and
		/// nothing is added to the new one.
		/// </summary>
		internal virtual Label ConsultPanel08
		{
			get
			{
				return label23;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label23 = value;
			}
		}

		internal virtual Label ConsultPanel09
		{
			get
			{
				return label24;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label24 = value;
			}
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid Grid01
		{
			get
			{
				return fkGrid;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// This grid takes two handlers, one per event. Both are removed and added as a
				// pair, so custom cell drawing and selection handling move together to the new
				// grid.
				C1.Win.C1FlexGrid.OwnerDrawCellEventHandler value2 = fkGrid_OwnerDrawCell;
				EventHandler value3 = fkGrid_SelChange;
				if (fkGrid != null)
				{
					// The old grid loses its OwnerDrawCell subscription along with SelChange. If
					// only one were removed, a replaced grid could keep drawing through this
					// form's handler.
					fkGrid.OwnerDrawCell -= value2;
					fkGrid.SelChange -= value3;
				}

				fkGrid = value;
				if (fkGrid != null)
				{
					fkGrid.OwnerDrawCell += value2;
					fkGrid.SelChange += value3;
				}
			}
		}

		internal virtual Panel Panel02
		{
			get
			{
				return nkHistoryPanel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				nkHistoryPanel = value;
			}
		}

		internal virtual DropDownButton DropDown01
		{
			get
			{
				return nkNewDropDownButton;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Drop-down buttons are wired on MouseClick, a MouseEventHandler. The handler
				// therefore receives mouse details such as the button and position instead of
				// plain EventArgs.
				MouseEventHandler value2 = nkNewDropDownButton_MouseClick;
				if (nkNewDropDownButton != null)
				{
					nkNewDropDownButton.MouseClick -= value2;
				}

				nkNewDropDownButton = value;
				if (nkNewDropDownButton != null)
				{
					nkNewDropDownButton.MouseClick += value2;
				}
			}
		}

		internal virtual Button ActionButton04
		{
			get
			{
				return nkPrintButton;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// This setter follows the same remove, store, add order as ActionButton01, but for
				// the nk print button and its own handler.
				EventHandler value2 = nkPrintButton_Click;
				if (nkPrintButton != null)
				{
					nkPrintButton.Click -= value2;
				}

				nkPrintButton = value;
				if (nkPrintButton != null)
				{
					nkPrintButton.Click += value2;
				}
			}
		}

		internal virtual Button ActionButton05
		{
			get
			{
				return nkDelButton;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = nkDelButton_Click;
				if (nkDelButton != null)
				{
					nkDelButton.Click -= value2;
				}

				nkDelButton = value;
				if (nkDelButton != null)
				{
					nkDelButton.Click += value2;
				}
			}
		}

		internal virtual Button ActionButton06
		{
			get
			{
				return nkEditButton;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = nkEditButton_Click;
				if (nkEditButton != null)
				{
					nkEditButton.Click -= value2;
				}

				nkEditButton = value;
				if (nkEditButton != null)
				{
					nkEditButton.Click += value2;
				}
			}
		}

		internal virtual Panel Panel03
		{
			get
			{
				return panel4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				panel4 = value;
			}
		}

		/// <summary>
		/// This is a plain store, like the other nk labels that follow. Only the reference changes.
		/// </summary>
		internal virtual Label Label03
		{
			get
			{
				return nkDateLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				nkDateLabel = value;
			}
		}

		internal virtual Label ConsultPanel11
		{
			get
			{
				return nkFipLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				nkFipLabel = value;
			}
		}

		internal virtual Label ConsultPanel12
		{
			get
			{
				return nkFelvLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				nkFelvLabel = value;
			}
		}

		internal virtual Label ConsultPanel13
		{
			get
			{
				return nkFivLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				nkFivLabel = value;
			}
		}

		internal virtual Label ConsultPanel14
		{
			get
			{
				return label37;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label37 = value;
			}
		}

		internal virtual Label ConsultPanel15
		{
			get
			{
				return label42;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label42 = value;
			}
		}

		/// <summary>
		/// Unlike Grid01, this setter wires only SelChange and adds no OwnerDrawCell handler.
		/// </summary>
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid Grid02
		{
			get
			{
				return nkGrid;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = nkGrid_SelChange;
				if (nkGrid != null)
				{
					nkGrid.SelChange -= value2;
				}

				nkGrid = value;
				if (nkGrid != null)
				{
					nkGrid.SelChange += value2;
				}
			}
		}

		/// <summary>
		/// This is a plain store for the bk history panel. No handlers are moved.
		/// </summary>
		internal virtual Panel Panel04
		{
			get
			{
				return bkHistoryPanel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				bkHistoryPanel = value;
			}
		}

		internal virtual DropDownButton DropDown02
		{
			get
			{
				return bkNewDropDownButton;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// This follows the same MouseClick wiring as DropDown01, applied to the bk
				// drop-down button.
				MouseEventHandler value2 = bkNewDropDownButton_MouseClick;
				if (bkNewDropDownButton != null)
				{
					bkNewDropDownButton.MouseClick -= value2;
				}

				bkNewDropDownButton = value;
				if (bkNewDropDownButton != null)
				{
					bkNewDropDownButton.MouseClick += value2;
				}
			}
		}

		internal virtual Button ActionButton07
		{
			get
			{
				return bkDelButton;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// This follows the Click wiring used by the other delete buttons, but with
				// bkDelButton_Click as the handler.
				EventHandler value2 = bkDelButton_Click;
				if (bkDelButton != null)
				{
					bkDelButton.Click -= value2;
				}

				bkDelButton = value;
				if (bkDelButton != null)
				{
					bkDelButton.Click += value2;
				}
			}
		}

		internal virtual Button ActionButton08
		{
			get
			{
				return bkEditButton;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = bkEditButton_Click;
				if (bkEditButton != null)
				{
					bkEditButton.Click -= value2;
				}

				bkEditButton = value;
				if (bkEditButton != null)
				{
					bkEditButton.Click += value2;
				}
			}
		}

		internal virtual Panel Panel05
		{
			get
			{
				return panel6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				panel6 = value;
			}
		}

		internal virtual Label ConsultPanel16
		{
			get
			{
				return bkEntBactLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// bkLabel_MouseLeave is one handler shared by this label, bkDigestLabel and
				// bkParasite1Label, while each of the three has its own MouseEnter handler. Each
				// label keeps its own subscription list, so removing the handler from one label
				// leaves the other two unchanged.
				EventHandler value2 = bkLabel_MouseLeave;
				EventHandler value3 = bkEntBactLabel_MouseEnter;
				if (bkEntBactLabel != null)
				{
					// Both handlers leave the outgoing label before the field changes. If either
					// stayed, a replaced label could still call into this form when hovered.
					bkEntBactLabel.MouseLeave -= value2;
					bkEntBactLabel.MouseEnter -= value3;
				}

				bkEntBactLabel = value;
				if (bkEntBactLabel != null)
				{
					bkEntBactLabel.MouseLeave += value2;
					bkEntBactLabel.MouseEnter += value3;
				}
			}
		}

		internal virtual Label ConsultPanel17
		{
			get
			{
				return label57;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label57 = value;
			}
		}

		internal virtual Label ConsultPanel18
		{
			get
			{
				return bkDigestLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// This uses the same shared MouseLeave handler as ConsultPanel16. When the event
				// is raised, sender is the label the mouse left, which is how one method can
				// receive leaves from several labels.
				EventHandler value2 = bkLabel_MouseLeave;
				EventHandler value3 = bkDigestLabel_MouseEnter;
				if (bkDigestLabel != null)
				{
					bkDigestLabel.MouseLeave -= value2;
					bkDigestLabel.MouseEnter -= value3;
				}

				bkDigestLabel = value;
				if (bkDigestLabel != null)
				{
					bkDigestLabel.MouseLeave += value2;
					bkDigestLabel.MouseEnter += value3;
				}
			}
		}

		internal virtual Label ConsultPanel19
		{
			get
			{
				return label49;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label49 = value;
			}
		}

		internal virtual Label ConsultPanel20
		{
			get
			{
				return bkResultLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				bkResultLabel = value;
			}
		}

		internal virtual Label ConsultPanel21
		{
			get
			{
				return label21;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label21 = value;
			}
		}

		internal virtual Label ConsultPanel22
		{
			get
			{
				return bkNotesLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				bkNotesLabel = value;
			}
		}

		internal virtual Label ConsultPanel23
		{
			get
			{
				return bkParasite1Label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// This is the third label using bkLabel_MouseLeave, paired with its own
				// bkParasite1Label_MouseEnter. The two are removed and added together.
				EventHandler value2 = bkLabel_MouseLeave;
				EventHandler value3 = bkParasite1Label_MouseEnter;
				if (bkParasite1Label != null)
				{
					bkParasite1Label.MouseLeave -= value2;
					bkParasite1Label.MouseEnter -= value3;
				}

				bkParasite1Label = value;
				if (bkParasite1Label != null)
				{
					bkParasite1Label.MouseLeave += value2;
					bkParasite1Label.MouseEnter += value3;
				}
			}
		}

		internal virtual Label ConsultPanel24
		{
			get
			{
				return label62;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label62 = value;
			}
		}

		internal virtual Label ConsultPanel25
		{
			get
			{
				return label20;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label20 = value;
			}
		}

		internal virtual Label ConsultPanel26
		{
			get
			{
				return bkDateLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				bkDateLabel = value;
			}
		}

		internal virtual Label ConsultPanel27
		{
			get
			{
				return label60;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label60 = value;
			}
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid Grid03
		{
			get
			{
				return bkGrid;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// As with Grid02, only SelChange is wired for the bk grid.
				EventHandler value2 = bkGrid_SelChange;
				if (bkGrid != null)
				{
					bkGrid.SelChange -= value2;
				}

				bkGrid = value;
				if (bkGrid != null)
				{
					bkGrid.SelChange += value2;
				}
			}
		}

		/// <summary>
		/// This is a plain store for the ny history panel.
		/// </summary>
		internal virtual Panel Panel06
		{
			get
			{
				return nyHistoryPanel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				nyHistoryPanel = value;
			}
		}

		internal virtual DropDownButton DropDown03
		{
			get
			{
				return nyNewDropDownButton;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// This follows the same MouseClick wiring as the other two drop-down buttons, here
				// with nyNewDropDownButton_MouseClick.
				MouseEventHandler value2 = nyNewDropDownButton_MouseClick;
				if (nyNewDropDownButton != null)
				{
					nyNewDropDownButton.MouseClick -= value2;
				}

				nyNewDropDownButton = value;
				if (nyNewDropDownButton != null)
				{
					nyNewDropDownButton.MouseClick += value2;
				}
			}
		}

		internal virtual Button ActionButton09
		{
			get
			{
				return nyDelButton;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// This follows the usual Click wiring for a delete button, here with
				// nyDelButton_Click.
				EventHandler value2 = nyDelButton_Click;
				if (nyDelButton != null)
				{
					nyDelButton.Click -= value2;
				}

				nyDelButton = value;
				if (nyDelButton != null)
				{
					nyDelButton.Click += value2;
				}
			}
		}

		internal virtual Button ActionButton10
		{
			get
			{
				return nyEditButton;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = nyEditButton_Click;
				if (nyEditButton != null)
				{
					nyEditButton.Click -= value2;
				}

				nyEditButton = value;
				if (nyEditButton != null)
				{
					nyEditButton.Click += value2;
				}
			}
		}

		internal virtual Panel Panel07
		{
			get
			{
				return panel8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				panel8 = value;
			}
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid Grid04
		{
			get
			{
				return nyGrid;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Only SelChange is wired for the ny grid. Replacing the grid moves the selection
				// handler to the new one.
				EventHandler value2 = nyGrid_SelChange;
				if (nyGrid != null)
				{
					nyGrid.SelChange -= value2;
				}

				nyGrid = value;
				if (nyGrid != null)
				{
					nyGrid.SelChange += value2;
				}
			}
		}

		/// <summary>
		/// This and the following plain-store label properties only swap references. No handler
		/// follows the label.
		/// </summary>
		internal virtual Label ConsultPanel47
		{
			get
			{
				return nyVal09CapLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				nyVal09CapLabel = value;
			}
		}

		internal virtual Label ConsultPanel48
		{
			get
			{
				return nySed1NameLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				nySed1NameLabel = value;
			}
		}

		internal virtual Label ConsultPanel49
		{
			get
			{
				return label91;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label91 = value;
			}
		}

		internal virtual Label ConsultPanel50
		{
			get
			{
				return label14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label14 = value;
			}
		}

		internal virtual Label ConsultPanel51
		{
			get
			{
				return label13;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label13 = value;
			}
		}

		internal virtual Label ConsultPanel52
		{
			get
			{
				return label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				label9 = value;
			}
		}

		internal virtual Label ConsultPanel53
		{
			get
			{
				return nySed3ResultLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// nySedResultLabel_MouseEnter and nySedResultLabel_MouseLeave are both shared by
				// four result labels: nySed1, nySed3, nySed4 and nySed5. In the bk group only the
				// leave handler is shared. Each setter moves both handlers for its own label only.
				EventHandler value2 = nySedResultLabel_MouseLeave;
				EventHandler value3 = nySedResultLabel_MouseEnter;
				if (nySed3ResultLabel != null)
				{
					nySed3ResultLabel.MouseLeave -= value2;
					nySed3ResultLabel.MouseEnter -= value3;
				}

				nySed3ResultLabel = value;
				if (nySed3ResultLabel != null)
				{
					nySed3ResultLabel.MouseLeave += value2;
					nySed3ResultLabel.MouseEnter += value3;
				}
			}
		}

		internal virtual Label ConsultPanel54
		{
			get
			{
				return nyVal09Label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				nyVal09Label = value;
			}
		}

		internal virtual Label ConsultPanel55
		{
			get
			{
				return nySed5ResultLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// This is the same shared handler pair as ConsultPanel53, moved onto
				// nySed5ResultLabel.
				EventHandler value2 = nySedResultLabel_MouseLeave;
				EventHandler value3 = nySedResultLabel_MouseEnter;
				if (nySed5ResultLabel != null)
				{
					nySed5ResultLabel.MouseLeave -= value2;
					nySed5ResultLabel.MouseEnter -= value3;
				}

				nySed5ResultLabel = value;
				if (nySed5ResultLabel != null)
				{
					nySed5ResultLabel.MouseLeave += value2;
					nySed5ResultLabel.MouseEnter += value3;
				}
			}
		}

		internal virtual Label ConsultPanel56
		{
			get
			{
				return nySed1ResultLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// This is the same shared pair again, for nySed1ResultLabel. Assigning a new label
				// here does not touch the other three subscriptions.
				EventHandler value2 = nySedResultLabel_MouseLeave;
				EventHandler value3 = nySedResultLabel_MouseEnter;
				if (nySed1ResultLabel != null)
				{
					nySed1ResultLabel.MouseLeave -= value2;
					nySed1ResultLabel.MouseEnter -= value3;
				}

				nySed1ResultLabel = value;
				if (nySed1ResultLabel != null)
				{
					nySed1ResultLabel.MouseLeave += value2;
					nySed1ResultLabel.MouseEnter += value3;
				}
			}
		}

		internal virtual Label ConsultPanel57
		{
			get
			{
				return nySed4ResultLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// This is the fourth label using the shared pair. Removal runs first, so
				// reassigning the same label keeps a single subscription to each event.
				EventHandler value2 = nySedResultLabel_MouseLeave;
				EventHandler value3 = nySedResultLabel_MouseEnter;
				if (nySed4ResultLabel != null)
				{
					nySed4ResultLabel.MouseLeave -= value2;
					nySed4ResultLabel.MouseEnter -= value3;
				}

				nySed4ResultLabel = value;
				if (nySed4ResultLabel != null)
				{
					nySed4ResultLabel.MouseLeave += value2;
					nySed4ResultLabel.MouseEnter += value3;
				}
			}
		}

		/// <summary>
		/// nyResultLabel gets no hover handlers, unlike the nySed result labels. Only the reference
		/// is stored.
		/// </summary>
		internal virtual Label ConsultPanel58
		{
			get
			{
				return nyResultLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				nyResultLabel = value;
			}
		}

		internal virtual Label ConsultPanel59
		{
			get
			{
				return nyVal05Label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				nyVal05Label = value;
			}
		}

		internal virtual Label ConsultPanel60
		{
			get
			{
				return nyVal07Label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				nyVal07Label = value;
			}
		}

		/// <summary>
		/// This is a plain store. Any handlers attached directly to the old label stay on it, and
		/// nothing is attached to the new one.
		/// </summary>
		internal virtual Label ConsultPanel61
		{
			get
			{
				return nySpgLabel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				nySpgLabel = value;
			}
		}
	}
}
