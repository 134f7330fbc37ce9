/*
 * A Windows Forms dialog that takes three strings at construction and lets the user pick a date
 * scope (a range, a single target date or everything) and one of three type options, plus OK and
 * Cancel. Each control is held in a private field behind a property whose setter moves the form's
 * event handlers from the old control to the new one, so the designer's assignments in
 * InitializeComponent also wire up the events. The three date text boxes put today's date in on a
 * double-click. The single-date box reformats a valid entry when focus leaves it, and swaps an
 * unreadable entry for the value held in m_TargetDate.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;


namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogSysCoordVFile : Form
    {
        /// <summary>
        /// Saves the three caller-supplied strings in fields after the designer builds the
        /// controls, so all of them exist by the time Load fires and the form is shown.
        /// </summary>
        public DialogSysCoordVFile(string karte_no, string petname, string disp_date)
        {
            // Form_Load is subscribed before InitializeComponent, so it runs on the first show of
            // the form and not while the controls are still being created.
            base.Load += Form_Load;

            //この呼び出しはデザイナーで必要です。
            InitializeComponent();

            //InitializeComponent() 呼び出しの後で初期化を追加します

            this.m_KarteNO = karte_no;
            // The strings are only stored here; the constructor does not check them, so null or
            // empty values pass through unchanged.
            this.m_PetName = petname;
            this.m_DispDate = disp_date;
        }

        // フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The finally block makes sure the base Form still releases its window handle and
            // child controls even if disposing the component container throws.
            try
            {
                // The container is disposed only on an explicit Dispose call, not from a
                // finalizer, and only if the designer created one.
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        /// <summary>
        /// Designer-owned container for non-visual components; Dispose above releases everything in
        /// it.
        /// </summary>
        private IContainer components;
        /// <summary>
        /// Each control field is paired with the property named in the attribute, and the form
        /// reads and writes it only through that property so the setter's handler wiring is never
        /// skipped.
        /// </summary>
        [AccessedThroughProperty("GroupBox1")]
        private GroupBox _GroupBox1;

        [AccessedThroughProperty("GroupBox2")]
        private GroupBox _GroupBox2;
        [AccessedThroughProperty("pnl_btns")]
        private Panel _pnl_btns;

        [AccessedThroughProperty("btn_ok")]
        private Button _btn_ok;

        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;

        [AccessedThroughProperty("btn_calendar_begin")]
        private Button _btn_calendar_begin;

        [AccessedThroughProperty("Label1")]
        private Label _Label1;

        [AccessedThroughProperty("tbx_range_end")]
        private TextBox _tbx_range_end;

        [AccessedThroughProperty("tbx_range_begin")]
        private TextBox _tbx_range_begin;

        [AccessedThroughProperty("rbtn_range")]
        private RadioButton _rbtn_range;

        [AccessedThroughProperty("rbtn_target_date")]
        private RadioButton _rbtn_target_date;

        [AccessedThroughProperty("rbtn_all")]
        private RadioButton _rbtn_all;

        [AccessedThroughProperty("rbtn_type_MR")]
        private RadioButton _rbtn_type_MR;

        [AccessedThroughProperty("rbtn_type_CT")]
        private RadioButton _rbtn_type_CT;

        [AccessedThroughProperty("rbtn_type_all")]
        private RadioButton _rbtn_type_all;

        [AccessedThroughProperty("btn_calendar_end")]
        private Button _btn_calendar_end;

        [AccessedThroughProperty("tbx_target_date")]
        private TextBox _tbx_target_date;

        [AccessedThroughProperty("pnl_range")]
        private Panel _pnl_range;
        [AccessedThroughProperty("lbl_warn_range")]
        private Label _lbl_warn_range;

        [AccessedThroughProperty("lbl_warn_target")]
        private Label _lbl_warn_target;

        [AccessedThroughProperty("Panel1")]
        private Panel _Panel1;

        [AccessedThroughProperty("lbl_disp_date")]
        private Label _lbl_disp_date;

        /// <summary>
        /// Controls with no events handled here get a plain pass-through property; the virtual
        /// accessor keeps the same shape as the wired ones.
        /// </summary>
        internal virtual GroupBox GroupBox1
        {
            get
            {
                return this._GroupBox1;
            }
            // Synchronized locks on the form instance for the whole setter, so two threads cannot
            // swap the same control at once.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GroupBox1 = value;
            }
        }

        internal virtual GroupBox GroupBox2
        {
            get
            {
                return this._GroupBox2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._GroupBox2 = value;
            }
        }

        internal virtual Panel pnl_btns
        {
            get
            {
                return this._pnl_btns;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_btns = value;
            }
        }

        internal virtual Button btn_ok
        {
            get
            {
                return this._btn_ok;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A fresh delegate is built on every set, but removing it still detaches the
                // earlier subscription, because delegates compare equal when they share the same
                // target object and method.
                EventHandler handler = new EventHandler(this.btn_ok_Click);
                if (this._btn_ok != null)
                {
                    // Detaching from the outgoing button first means a replaced button no longer
                    // triggers btn_ok_Click on this form.
                    this._btn_ok.Click -= handler;
                }
                this._btn_ok = value;
                // Assigning null only detaches; the handler is reattached only when a real button
                // is supplied.
                if (this._btn_ok != null)
                {
                    this._btn_ok.Click += handler;
                }
            }
        }

        internal virtual Button btn_cancel
        {
            get
            {
                return this._btn_cancel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_cancel_Click);
                if (this._btn_cancel != null)
                {
                    this._btn_cancel.Click -= handler;
                }
                this._btn_cancel = value;
                if (this._btn_cancel != null)
                {
                    this._btn_cancel.Click += handler;
                }
            }
        }

        internal virtual Button btn_calendar_begin
        {
            get
            {
                return this._btn_calendar_begin;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_calendar_begin_Click);
                if (this._btn_calendar_begin != null)
                {
                    this._btn_calendar_begin.Click -= handler;
                }
                this._btn_calendar_begin = value;
                if (this._btn_calendar_begin != null)
                {
                    this._btn_calendar_begin.Click += handler;
                }
            }
        }

        internal virtual Label Label1
        {
            get
            {
                return this._Label1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label1 = value;
            }
        }

        internal virtual TextBox tbx_range_end
        {
            get
            {
                return this._tbx_range_end;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The end-of-range box shares its Leave and Enter handlers with the other date
                // boxes, and only its double-click handler is its own.
                EventHandler handler = new EventHandler(this.tbx_date_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_ControlMask_Enter);
                EventHandler handler3 = new EventHandler(this.tbx_range_end_DoubleClick);
                if (this._tbx_range_end != null)
                {
                    this._tbx_range_end.Leave -= handler;
                    this._tbx_range_end.Enter -= handler2;
                    this._tbx_range_end.DoubleClick -= handler3;
                }
                this._tbx_range_end = value;
                if (this._tbx_range_end != null)
                {
                    this._tbx_range_end.Leave += handler;
                    this._tbx_range_end.Enter += handler2;
                    this._tbx_range_end.DoubleClick += handler3;
                }
            }
        }

        internal virtual TextBox tbx_range_begin
        {
            get
            {
                return this._tbx_range_begin;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_date_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_ControlMask_Enter);
                // All three handlers are detached from the old box and attached to the new one as
                // a group, so a box never carries only part of the set.
                EventHandler handler3 = new EventHandler(this.tbx_range_begin_DoubleClick);
                if (this._tbx_range_begin != null)
                {
                    this._tbx_range_begin.Leave -= handler;
                    this._tbx_range_begin.Enter -= handler2;
                    this._tbx_range_begin.DoubleClick -= handler3;
                }
                this._tbx_range_begin = value;
                if (this._tbx_range_begin != null)
                {
                    this._tbx_range_begin.Leave += handler;
                    this._tbx_range_begin.Enter += handler2;
                    this._tbx_range_begin.DoubleClick += handler3;
                }
            }
        }

        internal virtual RadioButton rbtn_range
        {
            get
            {
                return this._rbtn_range;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // CheckedChanged is raised both when this button becomes checked and when it
                // becomes unchecked, so the handler runs on every switch into or out of range
                // mode.
                EventHandler handler = new EventHandler(this.rbtn_range_CheckedChanged);
                if (this._rbtn_range != null)
                {
                    this._rbtn_range.CheckedChanged -= handler;
                }
                this._rbtn_range = value;
                if (this._rbtn_range != null)
                {
                    this._rbtn_range.CheckedChanged += handler;
                }
            }
        }

        internal virtual RadioButton rbtn_target_date
        {
            get
            {
                return this._rbtn_target_date;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.rbtn_target_date_CheckedChanged);
                if (this._rbtn_target_date != null)
                {
                    this._rbtn_target_date.CheckedChanged -= handler;
                }
                this._rbtn_target_date = value;
                if (this._rbtn_target_date != null)
                {
                    this._rbtn_target_date.CheckedChanged += handler;
                }
            }
        }

        internal virtual RadioButton rbtn_all
        {
            get
            {
                return this._rbtn_all;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.rbtn_all_CheckedChanged);
                if (this._rbtn_all != null)
                {
                    this._rbtn_all.CheckedChanged -= handler;
                }
                this._rbtn_all = value;
                if (this._rbtn_all != null)
                {
                    this._rbtn_all.CheckedChanged += handler;
                }
            }
        }

        /// <summary>
        /// The three type radio buttons have no handlers here; their state is read only by code
        /// that inspects the Checked properties.
        /// </summary>
        internal virtual RadioButton rbtn_type_MR
        {
            get
            {
                return this._rbtn_type_MR;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._rbtn_type_MR = value;
            }
        }

        internal virtual RadioButton rbtn_type_CT
        {
            get
            {
                return this._rbtn_type_CT;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._rbtn_type_CT = value;
            }
        }

        internal virtual RadioButton rbtn_type_all
        {
            get
            {
                return this._rbtn_type_all;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._rbtn_type_all = value;
            }
        }

        internal virtual Button btn_calendar_end
        {
            get
            {
                return this._btn_calendar_end;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_calendar_end_Click);
                if (this._btn_calendar_end != null)
                {
                    this._btn_calendar_end.Click -= handler;
                }
                this._btn_calendar_end = value;
                if (this._btn_calendar_end != null)
                {
                    this._btn_calendar_end.Click += handler;
                }
            }
        }

        internal virtual TextBox tbx_target_date
        {
            get
            {
                return this._tbx_target_date;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Unlike the two range boxes, the target-date box uses its own Leave handler,
                // which falls back to m_TargetDate when the entry is not a date.
                EventHandler handler = new EventHandler(this.tbx_target_date_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_ControlMask_Enter);
                EventHandler handler3 = new EventHandler(this.tbx_target_date_DoubleClick);
                if (this._tbx_target_date != null)
                {
                    this._tbx_target_date.Leave -= handler;
                    this._tbx_target_date.Enter -= handler2;
                    this._tbx_target_date.DoubleClick -= handler3;
                }
                this._tbx_target_date = value;
                if (this._tbx_target_date != null)
                {
                    this._tbx_target_date.Leave += handler;
                    this._tbx_target_date.Enter += handler2;
                    this._tbx_target_date.DoubleClick += handler3;
                }
            }
        }

        internal virtual Panel pnl_range
        {
            get
            {
                return this._pnl_range;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._pnl_range = value;
            }
        }

        internal virtual Label lbl_warn_range
        {
            get
            {
                return this._lbl_warn_range;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_warn_range = value;
            }
        }

        internal virtual Label lbl_warn_target
        {
            get
            {
                return this._lbl_warn_target;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_warn_target = value;
            }
        }

        internal virtual Panel Panel1
        {
            get
            {
                return this._Panel1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Panel1 = value;
            }
        }

        internal virtual Label lbl_disp_date
        {
            get
            {
                return this._lbl_disp_date;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_disp_date = value;
            }
        }

        /// <summary>
        /// Attaches the shared FunctionLibrary input behaviour to one text box; each call adds
        /// another set of subscriptions, so calling it twice on the same box makes every handler
        /// run twice.
        /// </summary>
        private void Common_Control(TextBox tbox)
        {
            //コントロールの背景色をシステム設定に連動
            tbox.Enter += EvviZo.FunctionLibrary.ChangeControlBackColor_Enter;
            // Enter handlers run in the order they were added, so the back colour changes before
            // the text is selected.
            tbox.Enter += EvviZo.FunctionLibrary.SelectText;
            // The Leave subscription undoes the Enter colour change, so the two must stay paired
            // on any box this method touches.
            tbox.Leave += EvviZo.FunctionLibrary.ChangeControlBackColor_Leave;

            //イベントハンドラをセット
            tbox.KeyDown += EvviZo.FunctionLibrary.EnterKeyChangeTabKey;

            //入力規制をかけるイベントハンドラの設定
            tbox.KeyPress += EvviZo.FunctionLibrary.InputControlNumericAndSlash;

            //IMEの入力モードを設定
            tbox.ImeMode = ImeMode.Disable;
        }

        /// <summary>
        /// The first three fields hold the constructor arguments unchanged; m_TargetDate is the
        /// fallback text written back into the target-date box when its entry cannot be read as a
        /// date.
        /// </summary>
        private System.String m_KarteNO;
        private System.String m_PetName;
        private System.String m_DispDate;
        private System.String m_TargetDate;

        /// <summary>
        /// Setting DialogResult on a form shown with ShowDialog closes it and returns Cancel to the
        /// caller, so no explicit Close call is needed.
        /// </summary>
        private void btn_cancel_Click(object sender, System.EventArgs e)
        {
            this.DialogResult = System.Windows.Forms.DialogResult.Cancel;
        }

        /// <summary>
        /// A double-click fills the box with today's date in the shared FORMAT_DATE layout and
        /// replaces whatever was typed before.
        /// </summary>
        private void tbx_range_end_DoubleClick(object sender, System.EventArgs e)
        {
            TextBox tbox = (TextBox)sender;
            // DateAndTime.Today gives the local date with the time set to midnight, so only the
            // date part reaches the text.
            tbox.Text = DateAndTime.Today.ToString(EvviZo.FunctionLibrary.FORMAT_DATE);
        }

        private void tbx_range_begin_DoubleClick(object sender, System.EventArgs e)
        {
            // The sender is cast straight to TextBox; wiring this handler to any other kind of
            // control would throw InvalidCastException.
            TextBox tbox = (TextBox)sender;
            tbox.Text = DateAndTime.Today.ToString(EvviZo.FunctionLibrary.FORMAT_DATE);
        }

        private void tbx_target_date_DoubleClick(object sender, System.EventArgs e)
        {
            // This is the same fill-in as the two range boxes and writes the same format that
            // tbx_target_date_Leave produces, so the value already passes that check.
            TextBox tbox = (TextBox)sender;
            tbox.Text = DateAndTime.Today.ToString(EvviZo.FunctionLibrary.FORMAT_DATE);
        }

        /// <summary>
        /// Runs when focus leaves the target-date box and leaves it in one of three states: blank,
        /// a date in FORMAT_DATE, or the m_TargetDate text.
        /// </summary>
        private void tbx_target_date_Leave(object sender, System.EventArgs e)
        {
            TextBox tbox = (TextBox)sender;

            // A blank box is left alone, so clearing the field is allowed and is not treated as a
            // bad entry.
            if (Operators.CompareString(tbox.Text, "", false) != 0)
            {
                // IsDate and ToDate both parse with the current culture, so what is accepted
                // depends on the machine's regional settings.
                if (!Information.IsDate(tbox.Text))
                {
                    // An unparseable entry is thrown away and the stored m_TargetDate text is put
                    // back, with no message shown to the user.
                    tbox.Text = Conversions.ToString(this.m_TargetDate);
                }
                else
                {
                    // A valid entry is parsed and written back in FORMAT_DATE, so shorthand forms
                    // that the culture accepts come out in one fixed layout.
                    tbox.Text = Conversions.ToDate(tbox.Text).ToString(EvviZo.FunctionLibrary.FORMAT_DATE);
                }
            }
        }
    }
}
