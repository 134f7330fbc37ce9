/*
 * Holds references to the form's panels, labels, radio buttons, text box, buttons, command holder
 * and timers. Each property wraps one private backing field. Every getter returns that field
 * unchanged, and most setters only store the new reference while holding a lock on the form
 * instance through the Synchronized attribute. The setters of BtnConsultHistoryClose,
 * BtnConsultHistoryCancel and Label37 do more: they move their event handlers from the control
 * held before to the one being assigned, so events follow whichever control the property currently
 * holds. No other setter here attaches or removes event handlers.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class FormConsultHistory : System.Windows.Forms.Form
    {
        /// <summary>
        /// The getter copies the field into a local and returns it, which behaves exactly like
        /// returning the field. No null check is made, so the result is whatever was last stored,
        /// including null.
        /// </summary>
        internal virtual Panel PanelConsultHistory1
        {
            get
            {
                Panel result = this._PanelConsultHistory1;
                return result;
            }
            // On an instance member, Synchronized makes the setter lock the form object itself for
            // the whole call, so no two of these setters run at the same time on one form. The
            // getters have no such attribute and read the field without taking the lock.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Only the reference is stored. This setter does not add the panel to any Controls
                // collection, dock it or show it, and it leaves the panel held before exactly as
                // it was.
                this._PanelConsultHistory1 = value;
            }
        }

        /// <summary>
        /// Internal virtual means code in this assembly can read or replace the control, and a
        /// derived form in the same assembly can override the property. An override that skips the
        /// base setter also skips the lock.
        /// </summary>
        internal virtual Panel PanelSeparater20
        {
            get
            {
                Panel result = this._PanelSeparater20;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelSeparater20 = value;
            }
        }

        /// <summary>
        /// Null is accepted and simply clears the reference. Later reads then return null, so a
        /// caller that uses members of the returned panel has to allow for that case.
        /// </summary>
        internal virtual Panel PanelDtaBase
        {
            get
            {
                Panel result = this._PanelDtaBase;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelDtaBase = value;
            }
        }

        /// <summary>
        /// The title, body, warning and comment panels each have their own backing field. Assigning
        /// one property never changes what another returns, and if the same Panel object is
        /// assigned to two of them, both return that single object.
        /// </summary>
        internal virtual Panel PanelConsultHistoryTitle
        {
            get
            {
                Panel result = this._PanelConsultHistoryTitle;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryTitle = value;
            }
        }

        internal virtual Panel PanelSeparateConsultHistoryTitle
        {
            get
            {
                Panel result = this._PanelSeparateConsultHistoryTitle;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelSeparateConsultHistoryTitle = value;
            }
        }

        /// <summary>
        /// Replacing the body panel does not move its child controls. Row panels and labels held by
        /// other properties keep pointing at their own instances, whatever panel this property now
        /// returns.
        /// </summary>
        internal virtual Panel PanelConsultHistoryBody
        {
            get
            {
                Panel result = this._PanelConsultHistoryBody;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryBody = value;
            }
        }

        /// <summary>
        /// Reading or writing a reference field is atomic in .NET, so a getter running alongside
        /// this setter sees either the old panel or the new one, never a mix of the two.
        /// </summary>
        internal virtual Panel PanelWarning
        {
            get
            {
                Panel result = this._PanelWarning;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelWarning = value;
            }
        }

        internal virtual Panel PanelSeparateWarning
        {
            get
            {
                Panel result = this._PanelSeparateWarning;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelSeparateWarning = value;
            }
        }

        internal virtual Panel PanelComment1
        {
            get
            {
                Panel result = this._PanelComment1;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelComment1 = value;
            }
        }

        /// <summary>
        /// From here the declarations repeat a row triple for S1 through S10: a row panel, a star
        /// panel and a separator panel. In declaration order, S1 is followed by
        /// PanelConsultHistoryStar_BTN and S2 by PanelConsultHistoryStar_Btn. From S3 on, the star
        /// suffix runs one below the row number, so S5 sits with Star_Btn4 and S10 with Star_Btn9.
        /// </summary>
        internal virtual Panel PanelConsultHistoryS1
        {
            get
            {
                Panel result = this._PanelConsultHistoryS1;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryS1 = value;
            }
        }

        /// <summary>
        /// PanelConsultHistoryStar_BTN and PanelConsultHistoryStar_Btn, declared two properties
        /// later, differ only in letter case. C# treats them as separate properties with separate
        /// backing fields, so a change made through one leaves the other untouched.
        /// </summary>
        internal virtual Panel PanelConsultHistoryStar_BTN
        {
            get
            {
                Panel result = this._PanelConsultHistoryStar_BTN;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryStar_BTN = value;
            }
        }

        /// <summary>
        /// A separator property is not linked to the row it follows. Replacing
        /// PanelConsultHistoryS1 leaves this separator reference as it was, and the reverse holds
        /// as well.
        /// </summary>
        internal virtual Panel PanelSeparateConsultHistoryS1
        {
            get
            {
                Panel result = this._PanelSeparateConsultHistoryS1;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelSeparateConsultHistoryS1 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryS2
        {
            get
            {
                Panel result = this._PanelConsultHistoryS2;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryS2 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryStar_Btn
        {
            get
            {
                Panel result = this._PanelConsultHistoryStar_Btn;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryStar_Btn = value;
            }
        }

        /// <summary>
        /// Row separators carry the same number as their row (S2 here), unlike the star panels,
        /// whose suffix lags the row number from S3 onward.
        /// </summary>
        internal virtual Panel PanelSeparateConsultHistoryS2
        {
            get
            {
                Panel result = this._PanelSeparateConsultHistoryS2;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelSeparateConsultHistoryS2 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryS3
        {
            get
            {
                Panel result = this._PanelConsultHistoryS3;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryS3 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryStar_Btn2
        {
            get
            {
                Panel result = this._PanelConsultHistoryStar_Btn2;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryStar_Btn2 = value;
            }
        }

        internal virtual Panel PanelSeparateConsultHistoryS3
        {
            get
            {
                Panel result = this._PanelSeparateConsultHistoryS3;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelSeparateConsultHistoryS3 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryS4
        {
            get
            {
                Panel result = this._PanelConsultHistoryS4;
                return result;
            }
            // The lock is the form instance itself. Any other code on the form that does
            // lock(this), or calls another of these setters, waits until this assignment finishes.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryS4 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryStar_Btn3
        {
            get
            {
                Panel result = this._PanelConsultHistoryStar_Btn3;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryStar_Btn3 = value;
            }
        }

        internal virtual Panel PanelSeparateConsultHistoryS4
        {
            get
            {
                Panel result = this._PanelSeparateConsultHistoryS4;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelSeparateConsultHistoryS4 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryS5
        {
            get
            {
                Panel result = this._PanelConsultHistoryS5;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Assigning the panel that is already held overwrites the field with the same
                // reference, and nothing else changes.
                this._PanelConsultHistoryS5 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryStar_Btn4
        {
            get
            {
                Panel result = this._PanelConsultHistoryStar_Btn4;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryStar_Btn4 = value;
            }
        }

        internal virtual Panel PanelSeparateConsultHistoryS5
        {
            get
            {
                Panel result = this._PanelSeparateConsultHistoryS5;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelSeparateConsultHistoryS5 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryS6
        {
            get
            {
                Panel result = this._PanelConsultHistoryS6;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryS6 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryStar_Btn5
        {
            get
            {
                Panel result = this._PanelConsultHistoryStar_Btn5;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryStar_Btn5 = value;
            }
        }

        internal virtual Panel PanelSeparateConsultHistoryS6
        {
            get
            {
                Panel result = this._PanelSeparateConsultHistoryS6;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelSeparateConsultHistoryS6 = value;
            }
        }

        /// <summary>
        /// The getter takes no lock, so a read made while another thread is inside this setter can
        /// still return the reference held before the assignment.
        /// </summary>
        internal virtual Panel PanelConsultHistoryS7
        {
            get
            {
                Panel result = this._PanelConsultHistoryS7;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryS7 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryStar_Btn6
        {
            get
            {
                Panel result = this._PanelConsultHistoryStar_Btn6;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryStar_Btn6 = value;
            }
        }

        internal virtual Panel PanelSeparateConsultHistoryS7
        {
            get
            {
                Panel result = this._PanelSeparateConsultHistoryS7;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelSeparateConsultHistoryS7 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryS8
        {
            get
            {
                Panel result = this._PanelConsultHistoryS8;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryS8 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryStar_Btn7
        {
            get
            {
                Panel result = this._PanelConsultHistoryStar_Btn7;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryStar_Btn7 = value;
            }
        }

        internal virtual Panel PanelSeparateConsultHistoryS8
        {
            get
            {
                Panel result = this._PanelSeparateConsultHistoryS8;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelSeparateConsultHistoryS8 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryS9
        {
            get
            {
                Panel result = this._PanelConsultHistoryS9;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryS9 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryStar_Btn8
        {
            get
            {
                Panel result = this._PanelConsultHistoryStar_Btn8;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryStar_Btn8 = value;
            }
        }

        internal virtual Panel PanelSeparateConsultHistoryS9
        {
            get
            {
                Panel result = this._PanelSeparateConsultHistoryS9;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelSeparateConsultHistoryS9 = value;
            }
        }

        /// <summary>
        /// PanelConsultHistoryS10 ends the numbered row triples. The members after it that carry an
        /// S11 suffix are declared in a different order and include labels as well as panels.
        /// </summary>
        internal virtual Panel PanelConsultHistoryS10
        {
            get
            {
                Panel result = this._PanelConsultHistoryS10;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryS10 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryStar_Btn9
        {
            get
            {
                Panel result = this._PanelConsultHistoryStar_Btn9;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryStar_Btn9 = value;
            }
        }

        internal virtual Panel PanelSeparateConsultHistoryS10
        {
            get
            {
                Panel result = this._PanelSeparateConsultHistoryS10;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelSeparateConsultHistoryS10 = value;
            }
        }

        /// <summary>
        /// The 20, 21 and 22 separators use the spelling Separater, while the row separators use
        /// PanelSeparate. Both spellings name live properties, so a search by name has to cover
        /// each.
        /// </summary>
        internal virtual Panel PanelSeparater21
        {
            get
            {
                Panel result = this._PanelSeparater21;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelSeparater21 = value;
            }
        }

        internal virtual Panel PanelSeparater22
        {
            get
            {
                Panel result = this._PanelSeparater22;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelSeparater22 = value;
            }
        }

        /// <summary>
        /// The labels are declared from Label34 down to Label15. Label53, Label54, Label38, Label37
        /// and Label36 are declared later in the file, so the numbers don't follow declaration
        /// order.
        /// </summary>
        internal virtual Label Label34
        {
            get
            {
                Label result = this._Label34;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label34 = value;
            }
        }

        internal virtual Label Label33
        {
            get
            {
                Label result = this._Label33;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label33 = value;
            }
        }

        internal virtual Label Label32
        {
            get
            {
                Label result = this._Label32;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label32 = value;
            }
        }

        internal virtual Label Label31
        {
            get
            {
                Label result = this._Label31;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label31 = value;
            }
        }

        internal virtual Label Label30
        {
            get
            {
                Label result = this._Label30;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Like the panel setters, this stores only the label reference. The text, font and
                // location of the label held before are not copied to the new one.
                this._Label30 = value;
            }
        }

        internal virtual Label Label29
        {
            get
            {
                Label result = this._Label29;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label29 = value;
            }
        }

        internal virtual Label Label28
        {
            get
            {
                Label result = this._Label28;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label28 = value;
            }
        }

        internal virtual Label Label27
        {
            get
            {
                Label result = this._Label27;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label27 = value;
            }
        }

        internal virtual Label Label26
        {
            get
            {
                Label result = this._Label26;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label26 = value;
            }
        }

        internal virtual Label Label24
        {
            get
            {
                Label result = this._Label24;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label24 = value;
            }
        }

        internal virtual Label Label23
        {
            get
            {
                Label result = this._Label23;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label23 = value;
            }
        }

        internal virtual Label Label22
        {
            get
            {
                Label result = this._Label22;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label22 = value;
            }
        }

        internal virtual Label Label21
        {
            get
            {
                Label result = this._Label21;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label21 = value;
            }
        }

        internal virtual Label Label19
        {
            get
            {
                Label result = this._Label19;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label19 = value;
            }
        }

        internal virtual Label Label18
        {
            get
            {
                Label result = this._Label18;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label18 = value;
            }
        }

        internal virtual Label Label16
        {
            get
            {
                Label result = this._Label16;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label16 = value;
            }
        }

        internal virtual Label Label15
        {
            get
            {
                Label result = this._Label15;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label15 = value;
            }
        }

        internal virtual Panel PanelD
        {
            get
            {
                Panel result = this._PanelD;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelD = value;
            }
        }

        /// <summary>
        /// Unlike the numbered star members, which are all panels, this S11 star member is a Label.
        /// PanelConsultHistoryStar_BtnS11 below is a separate panel, so code that handles the star
        /// members together must deal with both control types.
        /// </summary>
        internal virtual Label ConsultHistoryStar_LblS11
        {
            get
            {
                Label result = this._ConsultHistoryStar_LblS11;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._ConsultHistoryStar_LblS11 = value;
            }
        }

        internal virtual Panel PanelStar
        {
            get
            {
                Panel result = this._PanelStar;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelStar = value;
            }
        }

        /// <summary>
        /// A GroupBox is a container. Controls placed in it take part in its layout, and radio
        /// buttons inside it form their own mutually exclusive set. This property only holds the
        /// reference and places no controls in the group box.
        /// </summary>
        internal virtual GroupBox GroupBoxStar
        {
            get
            {
                GroupBox result = this._GroupBoxStar;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._GroupBoxStar = value;
            }
        }

        internal virtual Panel PanelConsultHistoryStar_BtnS11
        {
            get
            {
                Panel result = this._PanelConsultHistoryStar_BtnS11;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryStar_BtnS11 = value;
            }
        }

        /// <summary>
        /// The name is spelled Consut and must be used as it stands. Renaming it means updating
        /// every reference to this property and to its backing field together.
        /// </summary>
        internal virtual Label LabelConsutHistoryS11
        {
            get
            {
                Label result = this._LabelConsutHistoryS11;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._LabelConsutHistoryS11 = value;
            }
        }

        internal virtual Panel PanelConsultHistoryS11
        {
            get
            {
                Panel result = this._PanelConsultHistoryS11;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelConsultHistoryS11 = value;
            }
        }

        /// <summary>
        /// WinForms radio buttons uncheck each other only when they share a parent container. This
        /// setter assigns no parent, so whether RB_SetFlag1, RB_SetFlagS11 and RB_SetFlag3 exclude
        /// one another depends on where the buttons are placed.
        /// </summary>
        internal virtual RadioButton RB_SetFlag1
        {
            get
            {
                RadioButton result = this._RB_SetFlag1;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // No CheckedChanged handler is attached or removed here. Replacing the button
                // therefore leaves whatever subscriptions the old and new buttons already had
                // exactly as they were.
                this._RB_SetFlag1 = value;
            }
        }

        internal virtual RadioButton RB_SetFlagS11
        {
            get
            {
                RadioButton result = this._RB_SetFlagS11;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._RB_SetFlagS11 = value;
            }
        }

        internal virtual RadioButton RB_SetFlag3
        {
            get
            {
                RadioButton result = this._RB_SetFlag3;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._RB_SetFlag3 = value;
            }
        }

        /// <summary>
        /// This panel and RB_BtsFlg1 to RB_BtsFlg3 are held as four separate references. None of
        /// these setters puts the buttons into the panel, which is what would make them exclusive
        /// as one group.
        /// </summary>
        internal virtual Panel PanelRadioButton_BtsFlg
        {
            get
            {
                Panel result = this._PanelRadioButton_BtsFlg;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelRadioButton_BtsFlg = value;
            }
        }

        internal virtual RadioButton RB_BtsFlg1
        {
            get
            {
                RadioButton result = this._RB_BtsFlg1;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._RB_BtsFlg1 = value;
            }
        }

        internal virtual RadioButton RB_BtsFlg2
        {
            get
            {
                RadioButton result = this._RB_BtsFlg2;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._RB_BtsFlg2 = value;
            }
        }

        internal virtual RadioButton RB_BtsFlg3
        {
            get
            {
                RadioButton result = this._RB_BtsFlg3;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._RB_BtsFlg3 = value;
            }
        }

        internal virtual Label Label53
        {
            get
            {
                Label result = this._Label53;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label53 = value;
            }
        }

        internal virtual Label Label54
        {
            get
            {
                Label result = this._Label54;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label54 = value;
            }
        }

        /// <summary>
        /// The text box reference can be replaced at any time. Text typed into the old box stays
        /// with that instance and is not carried over to the new one.
        /// </summary>
        internal virtual TextBox TB_WarningComment
        {
            get
            {
                TextBox result = this._TB_WarningComment;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._TB_WarningComment = value;
            }
        }

        internal virtual PanelEx PanelEx1Comment1
        {
            get
            {
                PanelEx result = this._PanelEx1Comment1;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._PanelEx1Comment1 = value;
            }
        }

        internal virtual Label Label38
        {
            get
            {
                Label result = this._Label38;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label38 = value;
            }
        }

        /// <summary>
        /// This setter keeps the Click subscription on whichever button the property holds.
        /// Example: assign button A, and A's Click reaches BtnConsultHistoryClose_Click. Then
        /// assign button B: the handler is removed from A and added to B. Then assign null: B loses
        /// the handler and no button is subscribed.
        /// </summary>
        internal virtual Button BtnConsultHistoryClose
        {
            get
            {
                Button result = this._BtnConsultHistoryClose;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // A new delegate is built on every call, yet -= still removes the earlier
                // subscription. Delegate equality compares the target object and the method, not
                // the delegate instance.
                EventHandler handler = new EventHandler(this.BtnConsultHistoryClose_Click);
                // Removal has to happen before the field is overwritten. Otherwise the button held
                // before would keep calling the close handler after it was replaced, and a click
                // on either button would run it.
                if (this._BtnConsultHistoryClose != null)
                {
                    this._BtnConsultHistoryClose.Click -= handler;
                }
                // Reassigning the button already held runs -= and then +=. If there was one
                // subscription before, there is still one afterwards, so repeated assignment does
                // not make a single click run the handler twice.
                this._BtnConsultHistoryClose = value;
                // The null checks let null be assigned to clear the button, with no event
                // operation on a null reference.
                if (this._BtnConsultHistoryClose != null)
                {
                    this._BtnConsultHistoryClose.Click += handler;
                }
            }
        }

        /// <summary>
        /// The rewiring matches the close button but targets BtnConsultHistoryCancel_Click. Because
        /// the two properties use separate handlers, swapping the two Button objects between the
        /// properties also swaps which handler each button's click reaches.
        /// </summary>
        internal virtual Button BtnConsultHistoryCancel
        {
            get
            {
                Button result = this._BtnConsultHistoryCancel;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.BtnConsultHistoryCancel_Click);
                if (this._BtnConsultHistoryCancel != null)
                {
                    this._BtnConsultHistoryCancel.Click -= handler;
                }
                // The detach, the assignment and the attach all run under the form lock, so no
                // other setter of this form can run between removing the handler from the old
                // button and adding it to the new one.
                this._BtnConsultHistoryCancel = value;
                if (this._BtnConsultHistoryCancel != null)
                {
                    this._BtnConsultHistoryCancel.Click += handler;
                }
            }
        }

        /// <summary>
        /// Label37 is the only label here with handlers. MouseEnter and MouseLeave are moved as a
        /// pair, so the new label gets both halves of the hover pair and the label held before
        /// keeps neither.
        /// </summary>
        internal virtual Label Label37
        {
            get
            {
                Label result = this._Label37;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Both delegates are built before the field changes, so the same pair is used both
                // to detach from the old label and to attach to the new one.
                EventHandler leaveHandler = new EventHandler(this.Label37_MouseLeave);
                EventHandler enterHandler = new EventHandler(this.Label37_MouseEnter);
                if (this._Label37 != null)
                {
                    // If the pointer is over the old label when it is replaced, its later
                    // MouseLeave no longer reaches Label37_MouseLeave. Whatever Label37_MouseEnter
                    // did for that label is then not followed by a leave call from it.
                    this._Label37.MouseLeave -= leaveHandler;
                    this._Label37.MouseEnter -= enterHandler;
                }
                this._Label37 = value;
                if (this._Label37 != null)
                {
                    this._Label37.MouseLeave += leaveHandler;
                    this._Label37.MouseEnter += enterHandler;
                }
            }
        }

        /// <summary>
        /// Label36 gets no handlers, even though Label37 next to it does. The hover wiring in this
        /// file applies only to whatever Label37 holds.
        /// </summary>
        internal virtual Label Label36
        {
            get
            {
                Label result = this._Label36;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label36 = value;
            }
        }

        /// <summary>
        /// The command holder is stored like the panels. No event wiring or other change is made
        /// when it is replaced.
        /// </summary>
        internal virtual C1.Win.C1Command.C1CommandHolder C1CommandHolder1
        {
            get
            {
                C1.Win.C1Command.C1CommandHolder result = this._C1CommandHolder1;
                return result;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._C1CommandHolder1 = value;
            }
        }

        /// <summary>
        /// The timers are private and not virtual, so derived forms can neither reach nor override
        /// them. Their getters return the field directly, which gives the same result as the local
        /// copy used above. With System.Windows.Forms imported and no other Timer namespace in use,
        /// Timer here is the Windows Forms timer, whose Tick runs on the UI thread.
        /// </summary>
        private Timer TimerDelConsultItem
        {
            get
            {
                return this._TimerDelConsultItem;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Replacing a timer here does not stop, dispose or rewire the one held before. If
                // that timer was enabled, it keeps raising Tick to the handlers it already had.
                this._TimerDelConsultItem = value;
            }
        }

        /// <summary>
        /// The Next and Prev timers are separate instances. Enabling or stopping one has no effect
        /// on the other, and each needs its own Start or Enabled change.
        /// </summary>
        private Timer TimerImgDataList_Next
        {
            get
            {
                return this._TimerImgDataList_Next;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._TimerImgDataList_Next = value;
            }
        }

        private Timer TimerImgDataList_Prev
        {
            get
            {
                return this._TimerImgDataList_Prev;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._TimerImgDataList_Prev = value;
            }
        }

        private Timer TimerGraph
        {
            get
            {
                return this._TimerGraph;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Only the reference changes. Interval and Enabled belong to the timer object
                // itself and are not altered by this assignment.
                this._TimerGraph = value;
            }
        }
    }
}
