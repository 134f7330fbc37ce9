/*
 * A pop-up filter dialog. The constructor stores a screen position, an all-categories flag and a
 * per-category flag array, and the Load handler passes control to InitDisplay. Clicking outside
 * the dialog and the Cancel button both set DialogResult.Cancel and finish through CloseDialog,
 * which unhooks the Deactivate handler before calling Close. A timer tick grows the window height
 * toward anim_target_height by anim_step pixels per tick. The properties for the OK and Cancel
 * buttons keep each Click handler attached to whichever control instance is assigned.
 */
namespace EvviZo
{
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
	using System;
	using System.ComponentModel;
	using System.Diagnostics;
	using System.Drawing;
	using System.Runtime.CompilerServices;
	using System.Windows.Forms;

	[DesignerGenerated()]
	public partial class DialogEkarteHistoryFilter : Form
	{
		// Fields
		private IContainer components;

		/// <summary>
		/// Each backing field is reached through the property of the same name. Only the two
		/// action-button properties move Click handlers when a new control is assigned.
		/// </summary>
		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;
		[AccessedThroughProperty("btn_ok")]
		private Button _btn_ok;
		[AccessedThroughProperty("Label1")]
		private Label _Label1;
		[AccessedThroughProperty("cbx_all")]
		private CheckBox _cbx_all;
		[AccessedThroughProperty("cbx_pvnt")]
		private CheckBox _cbx_pvnt;
		[AccessedThroughProperty("cbx_exam")]
		private CheckBox _cbx_exam;
		[AccessedThroughProperty("cbx_prescription")]
		private CheckBox _cbx_prescription;
		[AccessedThroughProperty("cbx_treat")]
		private CheckBox _cbx_treat;
		[AccessedThroughProperty("cbx_memo")]
		private CheckBox _cbx_memo;
		[AccessedThroughProperty("cbx_med_rec")]
		private CheckBox _cbx_med_rec;
		[AccessedThroughProperty("cbx_soap")]
		private CheckBox _cbx_soap;
		[AccessedThroughProperty("btn_dummy")]
		private Button _btn_dummy;
		[AccessedThroughProperty("lbl_warn")]
		private Label _lbl_warn;
		/// <summary>
		/// Screen point supplied by the caller, stored by the constructor for use once the form
		/// loads.
		/// </summary>
		private Point start_pos;
		/// <summary>
		/// Pixels added to the height on each timer tick; anim_timer_Tick handles a last step
		/// smaller than this.
		/// </summary>
		private int anim_step;
		private int anim_target_height;
		/// <summary>
		/// The all-categories flag. It is internal, so other code in the assembly can read it
		/// alongside disp_ary.
		/// </summary>
		internal bool is_disp_all;
		/// <summary>
		/// Holds the caller's array reference, not a copy, so element changes made through this
		/// field are seen by the caller.
		/// </summary>
		internal bool[] disp_ary;
		/// <summary>
		/// Null after construction. The tick handler dereferences it, so the handler must only run
		/// from this timer once the timer exists.
		/// </summary>
		private Timer anim_timer;

		// Methods
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
            // base.Dispose runs in finally, so the form itself is still released if disposing the
            // components container throws.
            try
            {
				if (disposing && (this.components != null))
				{
					this.components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

        internal virtual Button btn_cancel
        {
            get
            {
                return this._btn_cancel;
            }
            // Synchronized locks on the form instance. The setter detaches the handler from the
            // old button before storing the new one, so reassigning never leaves a stale or
            // doubled subscription. A freshly created delegate can be removed because delegates
            // compare by target and method.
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


        internal virtual Button btn_ok
        {
            get
            {
                return this._btn_ok;
            }
            // Same detach-then-attach pattern as btn_cancel, for the OK button's Click handler.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_ok_Click);
                if (this._btn_ok != null)
                {
                    this._btn_ok.Click -= handler;
                }
                this._btn_ok = value;
                if (this._btn_ok != null)
                {
                    this._btn_ok.Click += handler;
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


        internal virtual CheckBox cbx_all
        {
            get
            {
                return this._cbx_all;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._cbx_all = value;
            }
        }

        internal virtual CheckBox cbx_pvnt
        {
            get
            {
                return this._cbx_pvnt;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._cbx_pvnt = value;
            }
        }

        internal virtual CheckBox cbx_exam
        {
            get
            {
                return this._cbx_exam;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._cbx_exam = value;
            }
        }

        internal virtual CheckBox cbx_prescription
        {
            get
            {
                return this._cbx_prescription;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._cbx_prescription = value;
            }
        }

        internal virtual CheckBox cbx_treat
        {
            get
            {
                return this._cbx_treat;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._cbx_treat = value;
            }
        }

        internal virtual CheckBox cbx_memo
        {
            get
            {
                return this._cbx_memo;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._cbx_memo = value;
            }
        }

        internal virtual CheckBox cbx_med_rec
        {
            get
            {
                return this._cbx_med_rec;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._cbx_med_rec = value;
            }
        }

        internal virtual CheckBox cbx_soap
        {
            get
            {
                return this._cbx_soap;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._cbx_soap = value;
            }
        }

        internal virtual Button btn_dummy
        {
            get
            {
                return this._btn_dummy;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._btn_dummy = value;
            }
        }

        internal virtual Label lbl_warn
        {
            get
            {
                return this._lbl_warn;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_warn = value;
            }
        }

        private static readonly int CS_DROPSHADOW = 0x20000;
        /// <summary>
        /// Adds the Win32 CS_DROPSHADOW class style so the window is drawn with a shadow.
        /// CreateParams is read when the handle is created, so the style is fixed from that point
        /// on.
        /// </summary>
        protected override CreateParams CreateParams
        {
            get
            {
                CreateParams createParams = base.CreateParams;
                createParams.ClassStyle |= CS_DROPSHADOW;
                return createParams;
            }
        }

        /// <summary>
        /// Field defaults are set before InitializeComponent, then the arguments replace them.
        /// After construction, the three values are exactly what the caller passed.
        /// </summary>
        public DialogEkarteHistoryFilter(Point startpos, bool is_disp_all, bool[] disp_ary)
        {
            this.Load += new EventHandler(this.DialogEkarteHistoryFilter_Load);
            this.Deactivate += new EventHandler(this.DialogEkarteHistoryFilter_Deactivate);
            this.is_disp_all = true;
            this.anim_timer = null;
            InitializeComponent();
            this.start_pos = startpos;
            this.is_disp_all = is_disp_all;
            this.disp_ary = disp_ary;
        }

        private void DialogEkarteHistoryFilter_Load(object sender, EventArgs e)
        {
            this.InitDisplay();
        }

        /// <summary>
        /// Losing activation counts as cancelling, so clicking anywhere outside the pop-up
        /// dismisses it with DialogResult.Cancel.
        /// </summary>
        private void DialogEkarteHistoryFilter_Deactivate(object sender, EventArgs e)
        {
            base.DialogResult = DialogResult.Cancel;
            this.CloseDialog();
        }

        private void CloseDialog()
        {
            // Unhooking Deactivate first stops the deactivation caused by Close itself from
            // re-entering the handler and closing a second time.
            this.Deactivate -= new EventHandler(this.DialogEkarteHistoryFilter_Deactivate);
            this.Close();
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            base.DialogResult = DialogResult.Cancel;
            this.CloseDialog();
        }

        /// <summary>
        /// Worked example: height 100, target 130, step 20. The first tick sees a gap of 30 (at
        /// least 20) and sets 120. The second tick sees a gap of 10 (under 20), snaps to 130 and
        /// stops. If the height is already at or above the target, the timer just stops. The
        /// checked arithmetic throws OverflowException instead of wrapping.
        /// </summary>
        private void anim_timer_Tick(object sender, EventArgs e)
        {
            // Refresh forces a synchronous repaint, and it is called both before and after the
            // height changes within one tick.
            this.Refresh();
            if (base.Size.Height < this.anim_target_height)
            {
                if (checked(this.anim_target_height - base.Size.Height) >= this.anim_step)
                {
                    this.Height = checked(base.Size.Height + this.anim_step);
                }
                else
                {
                    this.Height = this.anim_target_height;
                    this.anim_timer.Stop();
                }
            }
            else
            {
                this.anim_timer.Stop();
            }
            this.Refresh();
        }
    }
}
