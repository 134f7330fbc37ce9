/*
 * Exposes the form's child controls as properties, each backed by its own private field. For some
 * buttons, radio buttons and one NumericUpDown, the setter moves a named event handler from the
 * old control to the new one, so the handler follows whichever control the property currently
 * holds. Several pairs of buttons share one Click handler: WarningLabel and SummaryLabel share EP,
 * ClockLabel and ReferenceLabel share Sa, LabelHeader and LabelCaption share Sw, and LabelNotice
 * and LabelHint share S9. The remaining properties only store the control. Every setter is
 * synchronized on the form instance, while every getter reads its field without a lock.
 */
namespace EvviZo
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class FormDM : System.Windows.Forms.Form
    {
        /// <summary>
        /// Holds the button whose Click runs EP. The setter follows the same four steps as every
        /// wired property in this class: build the delegate, detach it from the old control, store
        /// the new control, then attach it to the new one.
        /// </summary>
        internal virtual System.Windows.Forms.Button WarningLabel
        {
            get { return opp; }
            // Synchronized on an instance member takes a lock on this form object for the whole
            // setter, so the detach, store and attach steps cannot interleave with another
            // synchronized setter on the same form. Any other code that locks the form instance
            // waits on these setters too.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // A new delegate is built on every call, yet the -= below still finds the earlier
                // subscription. Delegate equality compares the target object and the method, not
                // the delegate reference.
                System.EventHandler EH = new System.EventHandler(EP);
                // On the first assignment the field is still null, so there is nothing to detach
                // and this branch is skipped.
                if (opp != null)
                {
                    // Detaching before the field is overwritten stops the old button from still
                    // running EP after it has been replaced. It also means that assigning the same
                    // button again leaves exactly one subscription, not two.
                    opp.Click -= EH;
                }

                // The old button is neither disposed nor removed from any container here; only the
                // reference and its Click subscription change. Example: after setting A and then
                // B, a click on A no longer runs EP, but a click on B does.
                opp = value;
                // Assigning null leaves the property empty with EP detached from the previous
                // button, and nothing attached.
                if (opp != null)
                {
                    opp.Click += EH;
                }
            }
        }

        /// <summary>
        /// Shares EP with WarningLabel, so a click on either button runs the same handler. The
        /// sender argument of EventHandler is what tells the two buttons apart.
        /// </summary>
        internal virtual System.Windows.Forms.Button SummaryLabel
        {
            get { return opq; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // The delegate targets the same method as in WarningLabel. Because of that,
                // replacing one of the two buttons never detaches EP from the other one.
                System.EventHandler EH = new System.EventHandler(EP);
                if (opq != null)
                {
                    opq.Click -= EH;
                }

                opq = value;
                if (opq != null)
                {
                    opq.Click += EH;
                }
            }
        }

        /// <summary>
        /// Click is routed to Sa, which ReferenceLabel uses as well. Unsubscribing here touches
        /// only the Click list of the previous button held in opr.
        /// </summary>
        internal virtual System.Windows.Forms.Button ClockLabel
        {
            get { return opr; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EH = new System.EventHandler(Sa);
                if (opr != null)
                {
                    opr.Click -= EH;
                }

                opr = value;
                if (opr != null)
                {
                    opr.Click += EH;
                }
            }
        }

        /// <summary>
        /// Second button wired to Sa. Replacing this property leaves the Click subscription of
        /// ClockLabel untouched.
        /// </summary>
        internal virtual System.Windows.Forms.Button ReferenceLabel
        {
            get { return ops; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EH = new System.EventHandler(Sa);
                if (ops != null)
                {
                    ops.Click -= EH;
                }

                ops = value;
                if (ops != null)
                {
                    ops.Click += EH;
                }
            }
        }

        /// <summary>
        /// LabelHeader and LabelCaption both route Click to Sw, following the same
        /// detach-then-attach steps as the other wired buttons.
        /// </summary>
        internal virtual System.Windows.Forms.Button LabelHeader
        {
            get { return opt; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EH = new System.EventHandler(Sw);
                if (opt != null)
                {
                    opt.Click -= EH;
                }

                opt = value;
                if (opt != null)
                {
                    opt.Click += EH;
                }
            }
        }

        /// <summary>
        /// Second of the two buttons that run Sw on Click.
        /// </summary>
        internal virtual System.Windows.Forms.Button LabelCaption
        {
            get { return opu; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EH = new System.EventHandler(Sw);
                if (opu != null)
                {
                    opu.Click -= EH;
                }

                opu = value;
                if (opu != null)
                {
                    opu.Click += EH;
                }
            }
        }

        /// <summary>
        /// LabelNotice and the LabelHint property after it share S9 as their Click handler.
        /// </summary>
        internal virtual System.Windows.Forms.Button LabelNotice
        {
            get { return opv; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EH = new System.EventHandler(S9);
                if (opv != null)
                {
                    opv.Click -= EH;
                }

                opv = value;
                if (opv != null)
                {
                    opv.Click += EH;
                }
            }
        }

        /// <summary>
        /// Second button wired to S9. Reassigning it to the same button it already holds leaves one
        /// S9 subscription.
        /// </summary>
        internal virtual System.Windows.Forms.Button LabelHint
        {
            get { return opw; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EH = new System.EventHandler(S9);
                if (opw != null)
                {
                    opw.Click -= EH;
                }

                opw = value;
                if (opw != null)
                {
                    opw.Click += EH;
                }
            }
        }

        /// <summary>
        /// From here on, properties without a handler only store the value. The setter still takes
        /// the instance lock, but it attaches no event and does not touch the previous control.
        /// </summary>
        internal virtual System.Windows.Forms.Label TextLabel1
        {
            get { return opx; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                opx = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel2
        {
            get { return opy; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                opy = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel3
        {
            get { return opz; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                opz = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel4
        {
            get { return oqa; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqa = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel5
        {
            get { return oqb; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqb = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel6
        {
            get { return oqc; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqc = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel7
        {
            get { return oqd; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqd = value;
            }
        }

        /// <summary>
        /// This property holds a Button, but no Click handler is attached through this setter. A
        /// click on it runs only what other code subscribes directly.
        /// </summary>
        internal virtual System.Windows.Forms.Button LabelSubtitle
        {
            get { return oqe; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqe = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel8
        {
            get { return oqf; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqf = value;
            }
        }

        /// <summary>
        /// Holds a Panel, not a Button. It is stored as is, with no event wiring.
        /// </summary>
        internal virtual System.Windows.Forms.Panel ConfirmButton
        {
            get { return oqg; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqg = value;
            }
        }

        /// <summary>
        /// LabelDetail, LabelStatus and LabelTitle are Buttons stored without any Click
        /// subscription in their setters.
        /// </summary>
        internal virtual System.Windows.Forms.Button LabelDetail
        {
            get { return oqh; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqh = value;
            }
        }

        internal virtual System.Windows.Forms.Button LabelStatus
        {
            get { return oqi; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqi = value;
            }
        }

        internal virtual System.Windows.Forms.Button LabelTitle
        {
            get { return oqj; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqj = value;
            }
        }

        /// <summary>
        /// Holds a Panel and only stores it.
        /// </summary>
        internal virtual System.Windows.Forms.Panel AgeLabel3
        {
            get { return oqk; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqk = value;
            }
        }

        /// <summary>
        /// CheckedChanged is raised whenever Checked changes, to true or to false. So t5 runs both
        /// when this radio button becomes checked and when it becomes unchecked.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton OptionRadioButton1
        {
            get { return oql; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // The delegate is built the same way as for the Click wrappers, so the detach
                // below finds the earlier t5 subscription on the old radio button.
                System.EventHandler EH = new System.EventHandler(t5);
                if (oql != null)
                {
                    // Without this detach, a replaced radio button would keep raising t5 when its
                    // Checked state changes.
                    oql.CheckedChanged -= EH;
                }

                oql = value;
                if (oql != null)
                {
                    oql.CheckedChanged += EH;
                }
            }
        }

        /// <summary>
        /// Holds a Panel and only stores it.
        /// </summary>
        internal virtual System.Windows.Forms.Panel PrintButton
        {
            get { return oqm; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqm = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel9
        {
            get { return oqn; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqn = value;
            }
        }

        /// <summary>
        /// Holds a Panel and only stores it.
        /// </summary>
        internal virtual System.Windows.Forms.Panel BreedLabel3
        {
            get { return oqo; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqo = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel10
        {
            get { return oqp; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqp = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel11
        {
            get { return oqq; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqq = value;
            }
        }

        /// <summary>
        /// Unlike the paired buttons above, LabelLegend has a Click handler, ovs, that no other
        /// property in this class uses.
        /// </summary>
        internal virtual System.Windows.Forms.Button LabelLegend
        {
            get { return oqr; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EH = new System.EventHandler(ovs);
                if (oqr != null)
                {
                    oqr.Click -= EH;
                }

                oqr = value;
                if (oqr != null)
                {
                    oqr.Click += EH;
                }
            }
        }

        /// <summary>
        /// Routes Click to ovu, used by this property alone, with the same detach-then-attach
        /// order.
        /// </summary>
        internal virtual System.Windows.Forms.Button LabelRemark
        {
            get { return oqs; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EH = new System.EventHandler(ovu);
                if (oqs != null)
                {
                    oqs.Click -= EH;
                }

                oqs = value;
                if (oqs != null)
                {
                    oqs.Click += EH;
                }
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel12
        {
            get { return oqt; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqt = value;
            }
        }

        /// <summary>
        /// Routes Click to ovw, again not shared with any other property here.
        /// </summary>
        internal virtual System.Windows.Forms.Button LabelError
        {
            get { return oqu; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EH = new System.EventHandler(ovw);
                if (oqu != null)
                {
                    oqu.Click -= EH;
                }

                oqu = value;
                if (oqu != null)
                {
                    oqu.Click += EH;
                }
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel13
        {
            get { return oqv; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqv = value;
            }
        }

        /// <summary>
        /// Wires CheckedChanged to ovt. As with OptionRadioButton1, the handler runs on both the
        /// checked and the unchecked transition.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton OptionRadioButton2
        {
            get { return oqw; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EH = new System.EventHandler(ovt);
                if (oqw != null)
                {
                    oqw.CheckedChanged -= EH;
                }

                oqw = value;
                if (oqw != null)
                {
                    oqw.CheckedChanged += EH;
                }
            }
        }

        /// <summary>
        /// No CheckedChanged handler is attached through this setter, so changes to this radio
        /// button raise nothing via this wrapper.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton OptionRadioButton3
        {
            get { return oqx; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oqx = value;
            }
        }

        /// <summary>
        /// Wires CheckedChanged to ovv, which runs on both the checked and the unchecked
        /// transition.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton OptionRadioButton4
        {
            get { return oqy; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EH = new System.EventHandler(ovv);
                if (oqy != null)
                {
                    oqy.CheckedChanged -= EH;
                }

                oqy = value;
                if (oqy != null)
                {
                    oqy.CheckedChanged += EH;
                }
            }
        }

        /// <summary>
        /// Holds a RadioButton, and its CheckedChanged is routed to ovx, not a Click handler.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton PreviewButton
        {
            get { return oqz; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EH = new System.EventHandler(ovx);
                if (oqz != null)
                {
                    oqz.CheckedChanged -= EH;
                }

                oqz = value;
                if (oqz != null)
                {
                    oqz.CheckedChanged += EH;
                }
            }
        }

        /// <summary>
        /// Holds a RadioButton that is only stored; no handler is attached.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton CloseButton
        {
            get { return ora; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                ora = value;
            }
        }

        /// <summary>
        /// OptionRadioButton5 through OptionRadioButton9 are stored without any CheckedChanged
        /// wiring.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton OptionRadioButton5
        {
            get { return orb; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                orb = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel14
        {
            get { return orc; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                orc = value;
            }
        }

        internal virtual System.Windows.Forms.RadioButton OptionRadioButton6
        {
            get { return ord; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                ord = value;
            }
        }

        /// <summary>
        /// Holds a GroupBox, a container control, stored without events.
        /// </summary>
        internal virtual System.Windows.Forms.GroupBox ButtonSixth2
        {
            get { return ore; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                ore = value;
            }
        }

        internal virtual System.Windows.Forms.RadioButton OptionRadioButton7
        {
            get { return orf; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                orf = value;
            }
        }

        internal virtual System.Windows.Forms.RadioButton OptionRadioButton8
        {
            get { return org; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                org = value;
            }
        }

        internal virtual System.Windows.Forms.RadioButton OptionRadioButton9
        {
            get { return orh; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                orh = value;
            }
        }

        /// <summary>
        /// Holds a GroupBox and only stores it.
        /// </summary>
        internal virtual System.Windows.Forms.GroupBox CheckBoxActive
        {
            get { return ori; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                ori = value;
            }
        }

        /// <summary>
        /// Holds a CheckBox. No CheckedChanged or Click handler is attached by this setter.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox CancelButton3
        {
            get { return orj; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                orj = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel15
        {
            get { return ork; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                ork = value;
            }
        }

        /// <summary>
        /// Wires CheckedChanged to owb, which runs on both the checked and the unchecked
        /// transition.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton OptionRadioButton10
        {
            get { return orl; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EH = new System.EventHandler(owb);
                if (orl != null)
                {
                    orl.CheckedChanged -= EH;
                }

                orl = value;
                if (orl != null)
                {
                    orl.CheckedChanged += EH;
                }
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel16
        {
            get { return orm; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                orm = value;
            }
        }

        /// <summary>
        /// Wires CheckedChanged to E4.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton OptionRadioButton11
        {
            get { return orn; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EH = new System.EventHandler(E4);
                if (orn != null)
                {
                    orn.CheckedChanged -= EH;
                }

                orn = value;
                if (orn != null)
                {
                    orn.CheckedChanged += EH;
                }
            }
        }

        /// <summary>
        /// Wires CheckedChanged to EC. This is the last radio button in this class that gets a
        /// handler.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton OptionRadioButton12
        {
            get { return oro; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EH = new System.EventHandler(EC);
                if (oro != null)
                {
                    oro.CheckedChanged -= EH;
                }

                oro = value;
                if (oro != null)
                {
                    oro.CheckedChanged += EH;
                }
            }
        }

        internal virtual System.Windows.Forms.Panel ContentPanel1
        {
            get { return orp; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                orp = value;
            }
        }

        /// <summary>
        /// Holds a NumericUpDown whose ValueChanged is routed to Ei. ValueChanged is raised
        /// whenever Value changes, whether the user edits it or code assigns it. Example: setting
        /// Value from 3 to 5 in code runs Ei once, while assigning 5 again when it is already 5
        /// does not raise the event.
        /// </summary>
        internal virtual System.Windows.Forms.NumericUpDown BreedComboBox
        {
            get { return orq; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // This is the only wrapper here that wires ValueChanged; the detach and attach
                // follow the same order as the Click wrappers.
                System.EventHandler EH = new System.EventHandler(Ei);
                if (orq != null)
                {
                    orq.ValueChanged -= EH;
                }

                orq = value;
                if (orq != null)
                {
                    orq.ValueChanged += EH;
                }
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel17
        {
            get { return orr; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                orr = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel18
        {
            get { return ors; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                ors = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel19
        {
            get { return ort; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                ort = value;
            }
        }

        internal virtual System.Windows.Forms.GroupBox CaptionLabel
        {
            get { return oru; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oru = value;
            }
        }

        /// <summary>
        /// Holds a C1SizerLight from the ComponentOne C1Sizer library and only stores it; nothing
        /// is attached here.
        /// </summary>
        internal virtual C1.Win.C1Sizer.C1SizerLight ExtraPanel
        {
            get { return orv; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                orv = value;
            }
        }

        /// <summary>
        /// Holds a TextBox stored without any TextChanged or other wiring.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox AddVisitButton
        {
            get { return orw; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                orw = value;
            }
        }

        internal virtual System.Windows.Forms.Panel ContentPanel2
        {
            get { return orx; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                orx = value;
            }
        }

        internal virtual System.Windows.Forms.RadioButton OptionRadioButton13
        {
            get { return ory; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                ory = value;
            }
        }

        /// <summary>
        /// Holds a C1DockingTabPage from the ComponentOne C1Command library and only stores it.
        /// </summary>
        internal virtual C1.Win.C1Command.C1DockingTabPage CheckBoxEighth
        {
            get { return orz; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                orz = value;
            }
        }

        internal virtual System.Windows.Forms.GroupBox FirstCheck
        {
            get { return osa; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osa = value;
            }
        }

        internal virtual System.Windows.Forms.GroupBox FooterLabel
        {
            get { return osb; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osb = value;
            }
        }

        internal virtual System.Windows.Forms.Panel ContentPanel3
        {
            get { return osc; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osc = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel20
        {
            get { return osd; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osd = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel21
        {
            get { return ose; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                ose = value;
            }
        }

        /// <summary>
        /// Holds a TextBox and only stores it.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox CheckBoxSixth
        {
            get { return osf; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osf = value;
            }
        }

        /// <summary>
        /// LabelDate and LabelTime are Buttons stored without any Click subscription in their
        /// setters.
        /// </summary>
        internal virtual System.Windows.Forms.Button LabelDate
        {
            get { return osg; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osg = value;
            }
        }

        internal virtual System.Windows.Forms.Button LabelTime
        {
            get { return osh; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osh = value;
            }
        }

        /// <summary>
        /// Holds a PanelEx and only stores it.
        /// </summary>
        internal virtual PanelEx ActiveCheckBox
        {
            get { return osi; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osi = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel22
        {
            get { return osj; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osj = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel23
        {
            get { return osk; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osk = value;
            }
        }

        internal virtual System.Windows.Forms.GroupBox RadioOptionSixth
        {
            get { return osl; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osl = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel24
        {
            get { return osm; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osm = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel25
        {
            get { return osn; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osn = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel26
        {
            get { return oso; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oso = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel27
        {
            get { return osp; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osp = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel28
        {
            get { return osq; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osq = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel29
        {
            get { return osr; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osr = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel30
        {
            get { return oss; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                oss = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel31
        {
            get { return ost; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                ost = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel32
        {
            get { return osu; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osu = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel33
        {
            get { return osv; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osv = value;
            }
        }

        /// <summary>
        /// The new modifier hides the inherited Form.CancelButton, whose type is IButtonControl,
        /// behind this GroupBox property. Code that reaches the form through a FormDM reference
        /// gets this property. Code that reaches it through a Form reference gets the base one.
        /// </summary>
        internal virtual new System.Windows.Forms.GroupBox CancelButton
        {
            get { return osw; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // This stores only the osw field and does not assign the base Form.CancelButton.
                // Setting it therefore does not change which button the form treats as its cancel
                // button.
                osw = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel34
        {
            get { return osx; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osx = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel35
        {
            get { return osy; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osy = value;
            }
        }

        internal virtual System.Windows.Forms.Label TextLabel36
        {
            get { return osz; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                osz = value;
            }
        }

        /// <summary>
        /// The last plain wrapper: it stores the Label in ota under the instance lock and attaches
        /// nothing.
        /// </summary>
        internal virtual System.Windows.Forms.Label TextLabel37
        {
            get { return ota; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                ota = value;
            }
        }


    }
}
