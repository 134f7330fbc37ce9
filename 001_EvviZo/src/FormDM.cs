/*
 * Gives other code access to the pet-record form's controls (panels, labels, check boxes, radio
 * buttons, text boxes, buttons, and a C1 docking tab with its pages) through internal virtual
 * properties backed by fields of the form. Setters run under the lock on the form instance, and
 * getters return the field directly. For controls whose events the form handles, the setter moves
 * the form's handlers from the old control to the new one: unsubscribe, store, then subscribe if
 * not null. Replacing a wired control must therefore go through its property, because writing the
 * field leaves the handlers on the old control.
 */
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using C1.Win.C1Command;
using VFDDISP_ClassLibrary;
namespace EvviZo
{
    public partial class FormDM : System.Windows.Forms.Form
    {
        /// <summary>
        /// Plain pass-through property. The setter only stores the reference, so no events move
        /// with the panel, and assigning null makes the getter return null afterwards.
        /// </summary>
        internal virtual System.Windows.Forms.Panel MainPanel
        {
            // The getter has no attribute and takes no lock. Reference reads are atomic in .NET,
            // so a read during a concurrent set sees either the old panel or the new one, never a
            // mix.
            get
            {
                return panelMain;
            }

            // Synchronized on an instance member locks this form object for the whole setter. Two
            // threads assigning properties of the same form run one after the other, and while a
            // setter runs, other synchronized members of the form wait.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panelMain = value;
            }
        }

        internal virtual System.Windows.Forms.Panel HeaderPanel
        {
            get
            {
                return panelHeader;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                panelHeader = value;
            }
        }

        /// <summary>
        /// Keeps SelectedIndexChanged routed to EQ when the combo box is replaced. BreedComboBox
        /// further down has no such wiring.
        /// </summary>
        internal virtual System.Windows.Forms.ComboBox SpeciesComboBox
        {
            get
            {
                return speciesComboBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A new delegate is built on every call. Removing it from the old combo box still
                // works, because delegates compare equal when they have the same target object and
                // method.
                EventHandler value1 = new EventHandler(EQ);
                // Skipped when no combo box has been set yet, so -= is never called on a null
                // reference.
                if (speciesComboBox != null) {
                    speciesComboBox.SelectedIndexChanged -= value1;
                }
                // The field is stored between detach and attach, so the handler sits on one combo
                // box at a time. Example: assigning the same combo box twice removes EQ and adds
                // it back, leaving one subscription, not two.
                speciesComboBox = value;
                // Assigning null stops here with nothing attached: the old combo box no longer
                // raises into EQ, and the property returns null.
                if (speciesComboBox != null) {
                    speciesComboBox.SelectedIndexChanged += value1;
                }
            }
        }
        internal virtual System.Windows.Forms.CheckBox ActiveCheckBox
        {
            get
            {
                return activeCheckBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                activeCheckBox = value;
            }
        }

        /// <summary>
        /// The radio buttons carry no handlers, so replacing one through its setter routes no
        /// selection changes anywhere.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton MaleRadioButton
        {
            get
            {
                return maleRadioButton;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                maleRadioButton = value;
            }
        }

        internal virtual System.Windows.Forms.RadioButton FemaleRadioButton
        {
            get
            {
                return femaleRadioButton;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                femaleRadioButton = value;
            }
        }

        internal virtual System.Windows.Forms.RadioButton UnknownSexRadioButton
        {
            get
            {
                return unknownSexRadioButton;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                unknownSexRadioButton = value;
            }
        }

        /// <summary>
        /// Moves four handlers together: SG on TextChanged, __n46962826b2e1c7df519fc55d on
        /// KeyPress, Sv on Leave and S8 on Enter.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox PetNameTextBox
        {
            get
            {
                return petNameTextBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(SG);
                // KeyPress needs a KeyPressEventHandler rather than an EventHandler, because it
                // passes KeyPressEventArgs with the typed character and a Handled flag.
                KeyPressEventHandler value2 = new KeyPressEventHandler(__n46962826b2e1c7df519fc55d);
                EventHandler value3 = new EventHandler(Sv);
                EventHandler value4 = new EventHandler(S8);
                // All four handlers are removed from the old box before the field changes. Leaving
                // any of them would let the old box keep raising that event into this form after
                // it has been replaced.
                if (petNameTextBox != null) {
                    petNameTextBox.TextChanged -= value1;
                    petNameTextBox.KeyPress -= value2;
                    petNameTextBox.Leave -= value3;
                    petNameTextBox.Enter -= value4;
                }
                petNameTextBox = value;
                // The new box gets the same four handlers that were just removed, so replacing the
                // box does not drop any of the four events.
                if (petNameTextBox != null) {
                    petNameTextBox.TextChanged += value1;
                    petNameTextBox.KeyPress += value2;
                    petNameTextBox.Leave += value3;
                    petNameTextBox.Enter += value4;
                }
            }
        }
        /// <summary>
        /// Stored as given. The setter neither adds the panel to a parent nor removes the old one
        /// from its container.
        /// </summary>
        internal virtual System.Windows.Forms.Panel DetailsPanel
        {
            get
            {
                return detailsPanel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                detailsPanel = value;
            }
        }

        /// <summary>
        /// Plain storage with no event wiring, like the other labels in this form.
        /// </summary>
        internal virtual System.Windows.Forms.Label HeaderLabel
        {
            get
            {
                return headerLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                headerLabel = value;
            }
        }

        internal virtual System.Windows.Forms.Panel OwnerPanel
        {
            get
            {
                return ownerPanel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ownerPanel = value;
            }
        }

        internal virtual System.Windows.Forms.Label OwnerNameLabel
        {
            get
            {
                return ownerNameLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ownerNameLabel = value;
            }
        }

        internal virtual System.Windows.Forms.Label BreedLabel
        {
            get
            {
                return breedLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                breedLabel = value;
            }
        }

        internal virtual System.Windows.Forms.Panel VisitPanel
        {
            get
            {
                return visitPanel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                visitPanel = value;
            }
        }

        /// <summary>
        /// The C1 docking tab control. Its SelectedIndexChanged is moved to tR whenever the control
        /// is replaced. The tab page properties below are plain, so swapping a page leaves this
        /// handler alone.
        /// </summary>
        internal virtual C1.Win.C1Command.C1DockingTab MainTabs
        {
            get
            {
                return mainTabs;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Built fresh each time, yet removable from the old tab control for the same
                // reason as in SpeciesComboBox: equal target and method make equal delegates.
                EventHandler value1 = new EventHandler(tR);
                if (mainTabs != null) {
                    mainTabs.SelectedIndexChanged -= value1;
                }
                // The order matters: detach from the old control, store, then attach to the new
                // one. If the new control were attached before the old one was detached, both
                // could raise into tR at once.
                mainTabs = value;
                if (mainTabs != null) {
                    mainTabs.SelectedIndexChanged += value1;
                }
            }
        }
        /// <summary>
        /// Setting a page here only changes the reference the form holds. The page is not added to
        /// MainTabs and the old page is not removed from it.
        /// </summary>
        internal virtual C1.Win.C1Command.C1DockingTabPage GeneralTabPage
        {
            get
            {
                return generalTabPage;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                generalTabPage = value;
            }
        }

        internal virtual C1.Win.C1Command.C1DockingTabPage MedicalTabPage
        {
            get
            {
                return medicalTabPage;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                medicalTabPage = value;
            }
        }

        internal virtual C1.Win.C1Command.C1DockingTabPage VaccinationTabPage
        {
            get
            {
                return vaccinationTabPage;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                vaccinationTabPage = value;
            }
        }

        internal virtual C1.Win.C1Command.C1DockingTabPage NotesTabPage
        {
            get
            {
                return notesTabPage;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                notesTabPage = value;
            }
        }

        internal virtual C1.Win.C1Command.C1DockingTabPage BillingTabPage
        {
            get
            {
                return billingTabPage;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                billingTabPage = value;
            }
        }

        /// <summary>
        /// Unlike SpeciesComboBox, no handler travels with this combo box, so replacing it needs no
        /// unsubscribe step.
        /// </summary>
        internal virtual System.Windows.Forms.ComboBox BreedComboBox
        {
            get
            {
                return breedComboBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                breedComboBox = value;
            }
        }

        /// <summary>
        /// CheckedChanged goes to EG and is moved with the same detach, store and attach sequence
        /// as the other wired controls, keeping one subscription per box.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox NeuteredCheckBox
        {
            get
            {
                return neuteredCheckBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(EG);
                // On first assignment the field is still null, so only the attach branch below
                // runs.
                if (neuteredCheckBox != null) {
                    neuteredCheckBox.CheckedChanged -= value1;
                }
                neuteredCheckBox = value;
                if (neuteredCheckBox != null) {
                    neuteredCheckBox.CheckedChanged += value1;
                }
            }
        }
        /// <summary>
        /// Named AgeLabel2 but backed by ageLabel, so code using either name reaches the same
        /// label.
        /// </summary>
        internal virtual System.Windows.Forms.Label AgeLabel2
        {
            get
            {
                return ageLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ageLabel = value;
            }
        }

        /// <summary>
        /// Click is routed to Er. A button assigned here receives that handler, and the button it
        /// replaces loses it.
        /// </summary>
        internal virtual System.Windows.Forms.Button SaveButton
        {
            get
            {
                return saveButton;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(Er);
                if (saveButton != null) {
                    saveButton.Click -= value1;
                }
                saveButton = value;
                if (saveButton != null) {
                    saveButton.Click += value1;
                }
            }
        }
        /// <summary>
        /// Form already has a CancelButton property of type IButtonControl, and this property is
        /// separate from it. Assigning here only stores cancelButton and wires Click to EH; it does
        /// not set the form's cancel button.
        /// </summary>
        internal virtual System.Windows.Forms.Button CancelButton2
        {
            get
            {
                return cancelButton;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(EH);
                if (cancelButton != null) {
                    cancelButton.Click -= value1;
                }
                cancelButton = value;
                if (cancelButton != null) {
                    cancelButton.Click += value1;
                }
            }
        }
        /// <summary>
        /// Moves four handlers: ovg on TextChanged, __nfd31b41b3738c0d12b13738a on KeyPress, ovf on
        /// Leave and SP on Enter.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox OwnerPhoneTextBox
        {
            get
            {
                return ownerPhoneTextBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(ovg);
                KeyPressEventHandler value2 = new KeyPressEventHandler(__nfd31b41b3738c0d12b13738a);
                EventHandler value3 = new EventHandler(ovf);
                EventHandler value4 = new EventHandler(SP);
                // With no earlier box, nothing is detached and the four handlers are only
                // attached.
                if (ownerPhoneTextBox != null) {
                    ownerPhoneTextBox.TextChanged -= value1;
                    ownerPhoneTextBox.KeyPress -= value2;
                    ownerPhoneTextBox.Leave -= value3;
                    ownerPhoneTextBox.Enter -= value4;
                }
                ownerPhoneTextBox = value;
                if (ownerPhoneTextBox != null) {
                    ownerPhoneTextBox.TextChanged += value1;
                    ownerPhoneTextBox.KeyPress += value2;
                    ownerPhoneTextBox.Leave += value3;
                    ownerPhoneTextBox.Enter += value4;
                }
            }
        }
        /// <summary>
        /// Moves four handlers: Sm on TextChanged, __n1364018c113857688a31ba68 on KeyPress, Su on
        /// Leave and Sl on Enter.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox OwnerEmailTextBox
        {
            get
            {
                return ownerEmailTextBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(Sm);
                KeyPressEventHandler value2 = new KeyPressEventHandler(__n1364018c113857688a31ba68);
                EventHandler value3 = new EventHandler(Su);
                EventHandler value4 = new EventHandler(Sl);
                if (ownerEmailTextBox != null) {
                    ownerEmailTextBox.TextChanged -= value1;
                    ownerEmailTextBox.KeyPress -= value2;
                    ownerEmailTextBox.Leave -= value3;
                    ownerEmailTextBox.Enter -= value4;
                }
                // If value is the box already stored, the handlers removed just above are added
                // back below, so each of the four stays subscribed once.
                ownerEmailTextBox = value;
                if (ownerEmailTextBox != null) {
                    ownerEmailTextBox.TextChanged += value1;
                    ownerEmailTextBox.KeyPress += value2;
                    ownerEmailTextBox.Leave += value3;
                    ownerEmailTextBox.Enter += value4;
                }
            }
        }
        /// <summary>
        /// Group boxes are stored without wiring. Replacing one does not move the controls inside
        /// it to the new one.
        /// </summary>
        internal virtual System.Windows.Forms.GroupBox IdentityGroupBox
        {
            get
            {
                return identityGroupBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                identityGroupBox = value;
            }
        }

        internal virtual System.Windows.Forms.GroupBox OwnerGroupBox
        {
            get
            {
                return ownerGroupBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ownerGroupBox = value;
            }
        }

        /// <summary>
        /// CheckedChanged is routed to tU, and the handler moves when the check box is replaced.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox MicrochippedCheckBox
        {
            get
            {
                return microchippedCheckBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(tU);
                if (microchippedCheckBox != null) {
                    microchippedCheckBox.CheckedChanged -= value1;
                }
                microchippedCheckBox = value;
                if (microchippedCheckBox != null) {
                    microchippedCheckBox.CheckedChanged += value1;
                }
            }
        }
        /// <summary>
        /// Plain storage: unlike MicrochippedCheckBox just above, this setter wires no events.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox DeceasedCheckBox
        {
            get
            {
                return deceasedCheckBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                deceasedCheckBox = value;
            }
        }

        internal virtual System.Windows.Forms.CheckBox InsuredCheckBox
        {
            get
            {
                return insuredCheckBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                insuredCheckBox = value;
            }
        }

        internal virtual System.Windows.Forms.Label WeightLabel
        {
            get
            {
                return weightLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                weightLabel = value;
            }
        }

        internal virtual System.Windows.Forms.Panel VitalsPanel
        {
            get
            {
                return vitalsPanel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                vitalsPanel = value;
            }
        }

        internal virtual System.Windows.Forms.Label TemperatureLabel
        {
            get
            {
                return temperatureLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                temperatureLabel = value;
            }
        }

        /// <summary>
        /// Click is routed to tn, moved with the same sequence as the other buttons.
        /// </summary>
        internal virtual System.Windows.Forms.Button AddVisitButton
        {
            get
            {
                return addVisitButton;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(tn);
                if (addVisitButton != null) {
                    addVisitButton.Click -= value1;
                }
                addVisitButton = value;
                if (addVisitButton != null) {
                    addVisitButton.Click += value1;
                }
            }
        }
        /// <summary>
        /// Click is routed to tY. Assigning null detaches tY and leaves no delete button
        /// referenced.
        /// </summary>
        internal virtual System.Windows.Forms.Button DeleteButton
        {
            get
            {
                return deleteButton;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(tY);
                if (deleteButton != null) {
                    deleteButton.Click -= value1;
                }
                deleteButton = value;
                if (deleteButton != null) {
                    deleteButton.Click += value1;
                }
            }
        }
        /// <summary>
        /// Moves four handlers: Ss on TextChanged, __n49c45e8208eba8b98e3f9a05 on KeyPress, SK on
        /// Leave and Sq on Enter.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox VitalsNoteTextBox
        {
            get
            {
                return vitalsNoteTextBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(Ss);
                KeyPressEventHandler value2 = new KeyPressEventHandler(__n49c45e8208eba8b98e3f9a05);
                EventHandler value3 = new EventHandler(SK);
                EventHandler value4 = new EventHandler(Sq);
                if (vitalsNoteTextBox != null) {
                    vitalsNoteTextBox.TextChanged -= value1;
                    vitalsNoteTextBox.KeyPress -= value2;
                    vitalsNoteTextBox.Leave -= value3;
                    vitalsNoteTextBox.Enter -= value4;
                }
                // The field changes only after all four removals, so the getter never returns a
                // box that is half wired.
                vitalsNoteTextBox = value;
                if (vitalsNoteTextBox != null) {
                    vitalsNoteTextBox.TextChanged += value1;
                    vitalsNoteTextBox.KeyPress += value2;
                    vitalsNoteTextBox.Leave += value3;
                    vitalsNoteTextBox.Enter += value4;
                }
            }
        }
        /// <summary>
        /// Moves four handlers: Sz on TextChanged, __n8c1f1046219ddd216a023f79 on KeyPress, Sr on
        /// Leave and SH on Enter.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox AllergiesTextBox
        {
            get
            {
                return allergiesTextBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(Sz);
                KeyPressEventHandler value2 = new KeyPressEventHandler(__n8c1f1046219ddd216a023f79);
                EventHandler value3 = new EventHandler(Sr);
                EventHandler value4 = new EventHandler(SH);
                if (allergiesTextBox != null) {
                    allergiesTextBox.TextChanged -= value1;
                    allergiesTextBox.KeyPress -= value2;
                    allergiesTextBox.Leave -= value3;
                    allergiesTextBox.Enter -= value4;
                }
                allergiesTextBox = value;
                if (allergiesTextBox != null) {
                    allergiesTextBox.TextChanged += value1;
                    allergiesTextBox.KeyPress += value2;
                    allergiesTextBox.Leave += value3;
                    allergiesTextBox.Enter += value4;
                }
            }
        }
        /// <summary>
        /// Plain storage with no CheckedChanged wiring, unlike NeuteredCheckBox and
        /// MicrochippedCheckBox.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox VaccinatedCheckBox
        {
            get
            {
                return vaccinatedCheckBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                vaccinatedCheckBox = value;
            }
        }

        internal virtual System.Windows.Forms.GroupBox VaccinesGroupBox
        {
            get
            {
                return vaccinesGroupBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                vaccinesGroupBox = value;
            }
        }

        internal virtual System.Windows.Forms.GroupBox MedicationsGroupBox
        {
            get
            {
                return medicationsGroupBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                medicationsGroupBox = value;
            }
        }

        internal virtual System.Windows.Forms.Label HistoryLabel
        {
            get
            {
                return historyLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                historyLabel = value;
            }
        }

        internal virtual System.Windows.Forms.Panel HistoryPanel
        {
            get
            {
                return historyPanel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                historyPanel = value;
            }
        }

        /// <summary>
        /// Stored as given. Any text shown on the label is set elsewhere, not by this setter.
        /// </summary>
        internal virtual System.Windows.Forms.Label VisitDateLabel
        {
            get
            {
                return visitDateLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                visitDateLabel = value;
            }
        }

        /// <summary>
        /// Click is routed to tP. If the field is written directly instead of through this
        /// property, the old button keeps tP and the new one has none.
        /// </summary>
        internal virtual System.Windows.Forms.Button PrintButton
        {
            get
            {
                return printButton;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(tP);
                if (printButton != null) {
                    printButton.Click -= value1;
                }
                printButton = value;
                if (printButton != null) {
                    printButton.Click += value1;
                }
            }
        }
        /// <summary>
        /// Click is routed to tm, detached from the old button before the new one is stored.
        /// </summary>
        internal virtual System.Windows.Forms.Button CloseButton
        {
            get
            {
                return closeButton;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(tm);
                if (closeButton != null) {
                    closeButton.Click -= value1;
                }
                closeButton = value;
                if (closeButton != null) {
                    closeButton.Click += value1;
                }
            }
        }
        /// <summary>
        /// Moves four handlers: SE on TextChanged, __n8369c73244866f4e1b1664b2 on KeyPress, SM on
        /// Leave and St on Enter.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox DiagnosisTextBox
        {
            get
            {
                return diagnosisTextBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(SE);
                KeyPressEventHandler value2 = new KeyPressEventHandler(__n8369c73244866f4e1b1664b2);
                EventHandler value3 = new EventHandler(SM);
                EventHandler value4 = new EventHandler(St);
                if (diagnosisTextBox != null) {
                    diagnosisTextBox.TextChanged -= value1;
                    diagnosisTextBox.KeyPress -= value2;
                    diagnosisTextBox.Leave -= value3;
                    diagnosisTextBox.Enter -= value4;
                }
                diagnosisTextBox = value;
                if (diagnosisTextBox != null) {
                    diagnosisTextBox.TextChanged += value1;
                    diagnosisTextBox.KeyPress += value2;
                    diagnosisTextBox.Leave += value3;
                    diagnosisTextBox.Enter += value4;
                }
            }
        }
        /// <summary>
        /// Moves four handlers: S1 on TextChanged, __nbdfc9d00e1ef00b4a787af3f on KeyPress, Sy on
        /// Leave and Sd on Enter.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox TreatmentTextBox
        {
            get
            {
                return treatmentTextBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(S1);
                KeyPressEventHandler value2 = new KeyPressEventHandler(__nbdfc9d00e1ef00b4a787af3f);
                EventHandler value3 = new EventHandler(Sy);
                EventHandler value4 = new EventHandler(Sd);
                // Null check as in the other text boxes: the first assignment skips detaching,
                // because there is no earlier box to detach from.
                if (treatmentTextBox != null) {
                    treatmentTextBox.TextChanged -= value1;
                    treatmentTextBox.KeyPress -= value2;
                    treatmentTextBox.Leave -= value3;
                    treatmentTextBox.Enter -= value4;
                }
                treatmentTextBox = value;
                if (treatmentTextBox != null) {
                    treatmentTextBox.TextChanged += value1;
                    treatmentTextBox.KeyPress += value2;
                    treatmentTextBox.Leave += value3;
                    treatmentTextBox.Enter += value4;
                }
            }
        }
        internal virtual System.Windows.Forms.GroupBox BillingGroupBox
        {
            get
            {
                return billingGroupBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                billingGroupBox = value;
            }
        }

        /// <summary>
        /// CheckedChanged is routed to t4, moved with the detach, store and attach sequence.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox PaidCheckBox
        {
            get
            {
                return paidCheckBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(t4);
                if (paidCheckBox != null) {
                    paidCheckBox.CheckedChanged -= value1;
                }
                paidCheckBox = value;
                if (paidCheckBox != null) {
                    paidCheckBox.CheckedChanged += value1;
                }
            }
        }
        /// <summary>
        /// Plain storage. ReminderCheckBox, EmailOptInCheckBox and FlaggedCheckBox below all wire
        /// no events in their setters.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox ReminderCheckBox
        {
            get
            {
                return reminderCheckBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                reminderCheckBox = value;
            }
        }

        internal virtual System.Windows.Forms.CheckBox EmailOptInCheckBox
        {
            get
            {
                return emailOptInCheckBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                emailOptInCheckBox = value;
            }
        }

        internal virtual System.Windows.Forms.GroupBox ContactGroupBox
        {
            get
            {
                return contactGroupBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                contactGroupBox = value;
            }
        }

        internal virtual System.Windows.Forms.GroupBox NotesGroupBox
        {
            get
            {
                return notesGroupBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                notesGroupBox = value;
            }
        }

        internal virtual System.Windows.Forms.CheckBox FlaggedCheckBox
        {
            get
            {
                return flaggedCheckBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                flaggedCheckBox = value;
            }
        }

        /// <summary>
        /// Labels such as this one and BalanceLabel only hold a reference here. Their text is not
        /// updated by any setter in this class.
        /// </summary>
        internal virtual System.Windows.Forms.Label TotalLabel
        {
            get
            {
                return totalLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                totalLabel = value;
            }
        }

        internal virtual System.Windows.Forms.Panel BillingPanel
        {
            get
            {
                return billingPanel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                billingPanel = value;
            }
        }

        internal virtual System.Windows.Forms.Label BalanceLabel
        {
            get
            {
                return balanceLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                balanceLabel = value;
            }
        }

        /// <summary>
        /// Click is routed to MQ and moves to whichever button is assigned last.
        /// </summary>
        internal virtual System.Windows.Forms.Button PaymentButton
        {
            get
            {
                return paymentButton;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(MQ);
                if (paymentButton != null) {
                    paymentButton.Click -= value1;
                }
                paymentButton = value;
                if (paymentButton != null) {
                    paymentButton.Click += value1;
                }
            }
        }
        /// <summary>
        /// Click is routed to Mb. Assigning the same button again leaves Mb subscribed once,
        /// because the removal runs before the add.
        /// </summary>
        internal virtual System.Windows.Forms.Button ResetButton
        {
            get
            {
                return resetButton;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(Mb);
                if (resetButton != null) {
                    resetButton.Click -= value1;
                }
                resetButton = value;
                if (resetButton != null) {
                    resetButton.Click += value1;
                }
            }
        }
        /// <summary>
        /// Moves four handlers: Sj on TextChanged, __ne5579172a569782858bedbd8 on KeyPress, SA on
        /// Leave and SN on Enter.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox DescriptionTextBox
        {
            get
            {
                return descriptionTextBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(Sj);
                KeyPressEventHandler value2 = new KeyPressEventHandler(__ne5579172a569782858bedbd8);
                EventHandler value3 = new EventHandler(SA);
                EventHandler value4 = new EventHandler(SN);
                if (descriptionTextBox != null) {
                    descriptionTextBox.TextChanged -= value1;
                    descriptionTextBox.KeyPress -= value2;
                    descriptionTextBox.Leave -= value3;
                    descriptionTextBox.Enter -= value4;
                }
                descriptionTextBox = value;
                if (descriptionTextBox != null) {
                    descriptionTextBox.TextChanged += value1;
                    descriptionTextBox.KeyPress += value2;
                    descriptionTextBox.Leave += value3;
                    descriptionTextBox.Enter += value4;
                }
            }
        }
        /// <summary>
        /// Moves four handlers: SX on TextChanged, __ne5b2d5692eb822114cd7a88d on KeyPress, S2 on
        /// Leave and SS on Enter.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox QuantityTextBox
        {
            get
            {
                return quantityTextBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(SX);
                KeyPressEventHandler value2 = new KeyPressEventHandler(__ne5b2d5692eb822114cd7a88d);
                EventHandler value3 = new EventHandler(S2);
                EventHandler value4 = new EventHandler(SS);
                if (quantityTextBox != null) {
                    quantityTextBox.TextChanged -= value1;
                    quantityTextBox.KeyPress -= value2;
                    quantityTextBox.Leave -= value3;
                    quantityTextBox.Enter -= value4;
                }
                // Stored only after the four removals above and before the four additions below,
                // the same order as every other wired text box.
                quantityTextBox = value;
                if (quantityTextBox != null) {
                    quantityTextBox.TextChanged += value1;
                    quantityTextBox.KeyPress += value2;
                    quantityTextBox.Leave += value3;
                    quantityTextBox.Enter += value4;
                }
            }
        }
        internal virtual System.Windows.Forms.GroupBox ItemsGroupBox
        {
            get
            {
                return itemsGroupBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                itemsGroupBox = value;
            }
        }

        /// <summary>
        /// CheckedChanged is routed to Mx. TaxExemptCheckBox and RefundCheckBox that follow are
        /// stored with no wiring.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox DiscountCheckBox
        {
            get
            {
                return discountCheckBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(Mx);
                if (discountCheckBox != null) {
                    discountCheckBox.CheckedChanged -= value1;
                }
                discountCheckBox = value;
                if (discountCheckBox != null) {
                    discountCheckBox.CheckedChanged += value1;
                }
            }
        }
        /// <summary>
        /// Plain storage: toggling a box assigned here raises nothing into this form through this
        /// property.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox TaxExemptCheckBox
        {
            get
            {
                return taxExemptCheckBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                taxExemptCheckBox = value;
            }
        }

        internal virtual System.Windows.Forms.CheckBox RefundCheckBox
        {
            get
            {
                return refundCheckBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                refundCheckBox = value;
            }
        }

        internal virtual System.Windows.Forms.GroupBox SummaryGroupBox
        {
            get
            {
                return summaryGroupBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                summaryGroupBox = value;
            }
        }

        internal virtual System.Windows.Forms.GroupBox PaymentGroupBox
        {
            get
            {
                return paymentGroupBox;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                paymentGroupBox = value;
            }
        }

        /// <summary>
        /// Plain storage, read back unchanged by the getter.
        /// </summary>
        internal virtual System.Windows.Forms.Label StatusLabel
        {
            get
            {
                return statusLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                statusLabel = value;
            }
        }

        /// <summary>
        /// Stored with no event wiring, like the other three radio buttons. Whether it is mutually
        /// exclusive with them depends on its parent container, and this setter does not change
        /// that.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton OtherRadioButton
        {
            get
            {
                return otherRadioButton;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                otherRadioButton = value;
            }
        }
    }
}
